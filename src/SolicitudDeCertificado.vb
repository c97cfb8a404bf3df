Public Class SolicitudDeCertificado
    'variables contenedoras para las imagenes de la interfaz
    Private imgPedido As Image
    Private imgPedidohover As Image
    Private Sub BtnGenerar_Click(sender As Object, e As EventArgs) Handles BtnGenerar.Click
        ' Only empty fields are rejected; the CUIT's length and digits are not checked here.
        If TbCuit.Text = "" Or TbRazonSocial.Text = "" Or TbResponsable.Text = "" Then
            MessageBox.Show("Deben Estar todos los campos generados", "Los Campos deben estar todos Completos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If TbCuit.Text <> "" Or TbRazonSocial.Text <> "" Or TbResponsable.Text <> "" Then


            ' openssl, the key file privada and the output PedidoCSR are all resolved against the
            ' current working directory.
            Dim path As String = Environment.CurrentDirectory

            ' Quotes are stripped so no field can close the quoted -subj argument early. With O
            ' "Acme", CN "Ana" and CUIT 20123456789, the subject is
            ' /C=AR/O=Acme/CN=Ana/serialNumber=CUIT 20123456789.
            ' openssl is waited for, and only its success completes the request.
            Dim resultado As Integer = -1
            Try
                Using openssl As Process = Process.Start(New ProcessStartInfo(path & "\openssl", "req -new -key privada -subj ""/C=AR/O=" + TbRazonSocial.Text.Replace("""", "") + "/CN=" + TbResponsable.Text.Replace("""", "") + "/serialNumber=CUIT " + TbCuit.Text.Replace("""", "") + """ -out PedidoCSR") With {.WindowStyle = ProcessWindowStyle.Minimized})
                    openssl.WaitForExit()
                    resultado = openssl.ExitCode
                End Using
            Catch ex As System.ComponentModel.Win32Exception
            End Try

            If resultado <> 0 Then
                MessageBox.Show("No se pudo generar el Pedido", "Pedido no Completado", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            MsgBox("Pedido Completado")
            Me.Close()

        End If
    End Sub

    Private Sub SolicitudDeCertificado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'obteniendo las imagenes de los recursos
        imgPedido = My.Resources.GenSolicitud
        imgPedidohover = My.Resources.GenSolicitudHover

        'asignando un estado inicial de imagen para el botón

        BtnGenerar.BackgroundImage = imgPedido
        BtnGenerar.BackgroundImageLayout = ImageLayout.Stretch


    End Sub

    Private Sub BtnGenerar_MouseLeave(sender As Object, e As EventArgs) Handles BtnGenerar.MouseLeave
        BtnGenerar.BackgroundImage = imgPedido
        BtnGenerar.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    Private Sub BtnGenerar_MouseHover(sender As Object, e As EventArgs) Handles BtnGenerar.MouseHover
        BtnGenerar.BackgroundImage = imgPedidohover
        BtnGenerar.BackgroundImageLayout = ImageLayout.Stretch
    End Sub
End Class

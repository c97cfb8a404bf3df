' Tests of the window's start, hover and request, each through SolicitudDeCertificado as the program builds it.
Public Class SolicitudDeCertificadoTests

    ''' <summary>
    ''' Both images are only checked for being set, not for their content.
    ''' </summary>
    <Fact>
    Public Sub StartShowsTheBackgroundAndTheButtonImage()
        Using form = Open()
            Assert.NotNull(form.BackgroundImage)
            Assert.NotNull(form.Controls("BtnGenerar").BackgroundImage)
        End Using
    End Sub

    ''' <summary>
    ''' Only the top-left pixel is compared, so the test relies on the hover image differing from
    ''' the first image at that point.
    ''' </summary>
    <Fact>
    Public Sub HoverShowsTheHoverImageAndLeaveTheFirstAgain()
        Using form = Open()
            Dim boton = form.Controls("BtnGenerar")
            Dim propia = Pixel(boton)
            ' Calling the protected handler directly runs the control's overrides and handlers
            ' without a real mouse.
            Raise(boton, "OnMouseHover")
            Assert.NotEqual(propia, Pixel(boton))
            Raise(boton, "OnMouseLeave")
            Assert.Equal(propia, Pixel(boton))
        End Using
    End Sub

    <Fact>
    Public Sub GenerarWritesPedidoCSRWithoutQuotesAndCloses()
        Dim dir = WorkingDirectory()
        Using form = Open()
            ' The doubled quote is the VB escape, so the field holds Acme "SA; the expected
            ' subject shows O = Acme SA with the quote gone.
            Fill(form, "Acme ""SA", "Ana Perez", "20123456789")
            ' Exactly one box is expected, with any caption.
            Assert.Equal(1, ClickGenerar(form).Count)
            Assert.True(form.IsDisposed)
        End Using
        ' The request file is read back from the working directory that WorkingDirectory set up,
        ' after the form has closed.
        Dim subject = Run(dir, "openssl", "req -in PedidoCSR -noout -subject")
        Assert.Equal("subject=C = AR, O = Acme SA, CN = Ana Perez, serialNumber = CUIT 20123456789", subject.Trim())
    End Sub

    <Fact>
    Public Sub GenerarWithoutTheKeyOrTheToolShowsItsMessageAndStaysOpen()
        Dim dir = WorkingDirectory()
        Using form = Open()
            Fill(form, "Acme", "Ana Perez", "20123456789")
            ' Removing the key first and the openssl link second checks each failure on its own,
            ' and both must give the same caption.
            File.Delete(Path.Combine(dir, "privada"))
            Assert.Equal({"Pedido no Completado"}, ClickGenerar(form))
            File.Delete(Path.Combine(dir, "openssl"))
            Assert.Equal({"Pedido no Completado"}, ClickGenerar(form))
            Assert.False(form.IsDisposed)
        End Using
        ' Neither failed attempt may leave a request file behind.
        Assert.False(File.Exists(Path.Combine(dir, "PedidoCSR")))
    End Sub

    <Fact>
    Public Sub GenerarWithAnEmptyFieldShowsItsMessageAndWritesNothing()
        Dim dir = WorkingDirectory()
        Using form = Open()
            ' Only the Responsable field is empty, so this one blank field is enough to trigger
            ' the message.
            Fill(form, "Acme", "", "20123456789")
            Assert.Equal({"Los Campos deben estar todos Completos"}, ClickGenerar(form))
            Assert.False(form.IsDisposed)
        End Using
        Assert.False(File.Exists(Path.Combine(dir, "PedidoCSR")))
    End Sub

    Private Shared Function Open() As Form
        Dim form As New GDC.SolicitudDeCertificado()
        ' The form is shown so that it appears in Application.OpenForms, which ClickGenerar uses
        ' to tell it apart from other windows.
        form.Show()
        Return form
    End Function

    Private Shared Function Pixel(control As Control) As Color
        ' The cast fails if the background image is not a Bitmap.
        Return CType(control.BackgroundImage, Bitmap).GetPixel(0, 0)
    End Function

    Private Shared Sub Raise(control As Control, evento As String)
        ' The lookup on the Control type finds the protected On... method, and invoking it on the
        ' instance runs the derived override.
        GetType(Control).GetMethod(evento, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    Private Shared Sub Fill(form As Form, razonSocial As String, responsable As String, cuit As String)
        form.Controls("TbRazonSocial").Text = razonSocial
        form.Controls("TbResponsable").Text = responsable
        form.Controls("TbCuit").Text = cuit
    End Sub

    ' Clicks the button, closing each message box it opens; returns their captions.
    Private Shared Function ClickGenerar(form As Form) As List(Of String)
        Dim captions As New List(Of String)
        Using closer As New Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub()
                                        ' ToList takes a snapshot, because closing a form changes
                                        ' OpenForms while it is being iterated.
                                        For Each caja In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToList()
                                            captions.Add(caja.Text)
                                            caja.Close()
                                        Next
                                    End Sub
            closer.Start()
            ' The timer is disposed as soon as the click handler returns.
            Raise(form.Controls("BtnGenerar"), "OnClick")
        End Using
        Return captions
    End Function

    ' A new working directory holding the link openssl and a key privada, as the program expects.
    Private Shared Function WorkingDirectory() As String
        ' A random directory name keeps each test's key and request apart.
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        ' A local link means a test can delete openssl here without touching the system binary.
        Run(dir, "ln", "-s /usr/bin/openssl openssl")
        Run(dir, "openssl", "genrsa -out privada 2048")
        Environment.CurrentDirectory = dir
        Return dir
    End Function

    Private Shared Function Run(dir As String, programa As String, argumentos As String) As String
        Dim info As New ProcessStartInfo(programa, argumentos) With {.WorkingDirectory = dir, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using proceso = Process.Start(info)
            ' Reading all of the output before WaitForExit keeps a full output pipe from blocking
            ' the child process.
            Dim salida = proceso.StandardOutput.ReadToEnd()
            proceso.WaitForExit()
            Return salida
        End Using
    End Function
End Class

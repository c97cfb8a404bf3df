<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SolicitudDeCertificado
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TbRazonSocial = New System.Windows.Forms.TextBox()
        Me.TbResponsable = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TbCuit = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnGenerar = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.BtnGenerar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Razon Social"
        '
        'TbRazonSocial
        '
        Me.TbRazonSocial.Location = New System.Drawing.Point(168, 21)
        Me.TbRazonSocial.Name = "TbRazonSocial"
        Me.TbRazonSocial.Size = New System.Drawing.Size(124, 20)
        Me.TbRazonSocial.TabIndex = 1
        '
        'TbResponsable
        '
        Me.TbResponsable.Location = New System.Drawing.Point(168, 61)
        Me.TbResponsable.Name = "TbResponsable"
        Me.TbResponsable.Size = New System.Drawing.Size(124, 20)
        Me.TbResponsable.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nombe de Responsable"
        '
        'TbCuit
        '
        Me.TbCuit.Location = New System.Drawing.Point(168, 103)
        Me.TbCuit.MaxLength = 11
        Me.TbCuit.Name = "TbCuit"
        Me.TbCuit.Size = New System.Drawing.Size(124, 20)
        Me.TbCuit.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TbCuit, "sólo los 11 dígitos, sin guiones")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(48, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "C.U.I.T"
        Me.ToolTip1.SetToolTip(Me.Label3, "sólo los 11 dígitos, sin guiones")
        '
        'BtnGenerar
        '
        Me.BtnGenerar.Location = New System.Drawing.Point(103, 141)
        Me.BtnGenerar.Name = "BtnGenerar"
        Me.BtnGenerar.Size = New System.Drawing.Size(100, 32)
        Me.BtnGenerar.TabIndex = 6
        Me.BtnGenerar.TabStop = False
        '
        'SolicitudDeCertificado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BackgroundImage = My.Resources.Resources.fondo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(331, 185)
        Me.Controls.Add(Me.BtnGenerar)
        Me.Controls.Add(Me.TbCuit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TbResponsable)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TbRazonSocial)
        Me.Controls.Add(Me.Label1)
        Me.Name = "SolicitudDeCertificado"
        Me.Text = "SolicitudDeCertificado"
        CType(Me.BtnGenerar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TbRazonSocial As System.Windows.Forms.TextBox
    Friend WithEvents TbResponsable As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TbCuit As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnGenerar As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class

Partial Public Class frmEntrenar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblCifras As System.Windows.Forms.Label
    Friend WithEvents lblLetras As System.Windows.Forms.Label
    Friend WithEvents cmdSiguiente As System.Windows.Forms.Button
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents optEntrenar As System.Windows.Forms.RadioButton
    Friend WithEvents optLeer As System.Windows.Forms.RadioButton
    Friend WithEvents optEscribir As System.Windows.Forms.RadioButton
    Friend WithEvents txtLetras As System.Windows.Forms.TextBox
    Friend WithEvents lblEnletras As System.Windows.Forms.Label
    Friend WithEvents lblDia As System.Windows.Forms.Label
    Friend WithEvents txtDia As System.Windows.Forms.TextBox
    Friend WithEvents lblMes As System.Windows.Forms.Label
    Friend WithEvents txtMes As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblCifras = New System.Windows.Forms.Label
        Me.lblLetras = New System.Windows.Forms.Label
        Me.cmdSiguiente = New System.Windows.Forms.Button
        Me.lblResult = New System.Windows.Forms.Label
        Me.optEntrenar = New System.Windows.Forms.RadioButton
        Me.optLeer = New System.Windows.Forms.RadioButton
        Me.optEscribir = New System.Windows.Forms.RadioButton
        Me.txtLetras = New System.Windows.Forms.TextBox
        Me.lblEnletras = New System.Windows.Forms.Label
        Me.lblDia = New System.Windows.Forms.Label
        Me.txtDia = New System.Windows.Forms.TextBox
        Me.lblMes = New System.Windows.Forms.Label
        Me.txtMes = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblCifras
        '
        Me.lblCifras.Location = New System.Drawing.Point(8, 8)
        Me.lblCifras.Name = "lblCifras"
        Me.lblCifras.Size = New System.Drawing.Size(264, 32)
        Me.lblCifras.TabIndex = 0
        '
        'lblLetras
        '
        Me.lblLetras.Location = New System.Drawing.Point(8, 56)
        Me.lblLetras.Name = "lblLetras"
        Me.lblLetras.Size = New System.Drawing.Size(264, 32)
        Me.lblLetras.TabIndex = 1
        '
        'cmdSiguiente
        '
        Me.cmdSiguiente.Location = New System.Drawing.Point(8, 112)
        Me.cmdSiguiente.Name = "cmdSiguiente"
        Me.cmdSiguiente.Size = New System.Drawing.Size(80, 24)
        Me.cmdSiguiente.TabIndex = 2
        Me.cmdSiguiente.Text = "Siguiente"
        '
        'lblResult
        '
        Me.lblResult.Location = New System.Drawing.Point(152, 104)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(72, 24)
        Me.lblResult.TabIndex = 4
        '
        'optEntrenar
        '
        Me.optEntrenar.Checked = True
        Me.optEntrenar.Location = New System.Drawing.Point(16, 144)
        Me.optEntrenar.Name = "optEntrenar"
        Me.optEntrenar.Size = New System.Drawing.Size(88, 24)
        Me.optEntrenar.TabIndex = 5
        Me.optEntrenar.TabStop = True
        Me.optEntrenar.Text = "Entrenar"
        '
        'optLeer
        '
        Me.optLeer.Location = New System.Drawing.Point(120, 144)
        Me.optLeer.Name = "optLeer"
        Me.optLeer.Size = New System.Drawing.Size(88, 24)
        Me.optLeer.TabIndex = 6
        Me.optLeer.Text = "Leer"
        '
        'optEscribir
        '
        Me.optEscribir.Location = New System.Drawing.Point(224, 144)
        Me.optEscribir.Name = "optEscribir"
        Me.optEscribir.Size = New System.Drawing.Size(64, 24)
        Me.optEscribir.TabIndex = 7
        Me.optEscribir.Text = "Escribir"
        '
        'txtLetras
        '
        Me.txtLetras.Location = New System.Drawing.Point(64, 56)
        Me.txtLetras.Name = "txtLetras"
        Me.txtLetras.Size = New System.Drawing.Size(176, 20)
        Me.txtLetras.TabIndex = 8
        Me.txtLetras.Text = ""
        '
        'lblEnletras
        '
        Me.lblEnletras.Location = New System.Drawing.Point(0, 56)
        Me.lblEnletras.Name = "lblEnletras"
        Me.lblEnletras.Size = New System.Drawing.Size(64, 24)
        Me.lblEnletras.TabIndex = 9
        Me.lblEnletras.Text = "En letras:"
        '
        'lblDia
        '
        Me.lblDia.Location = New System.Drawing.Point(8, 8)
        Me.lblDia.Name = "lblDia"
        Me.lblDia.Size = New System.Drawing.Size(32, 24)
        Me.lblDia.TabIndex = 10
        Me.lblDia.Text = "Día:"
        '
        'txtDia
        '
        Me.txtDia.Location = New System.Drawing.Point(56, 8)
        Me.txtDia.Name = "txtDia"
        Me.txtDia.Size = New System.Drawing.Size(40, 20)
        Me.txtDia.TabIndex = 11
        Me.txtDia.Text = ""
        '
        'lblMes
        '
        Me.lblMes.Location = New System.Drawing.Point(104, 8)
        Me.lblMes.Name = "lblMes"
        Me.lblMes.Size = New System.Drawing.Size(56, 24)
        Me.lblMes.TabIndex = 12
        Me.lblMes.Text = "Mes:"
        '
        'txtMes
        '
        Me.txtMes.Location = New System.Drawing.Point(184, 8)
        Me.txtMes.Name = "txtMes"
        Me.txtMes.Size = New System.Drawing.Size(56, 20)
        Me.txtMes.TabIndex = 13
        Me.txtMes.Text = ""
        '
        'frmEntrenar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 173)
        Me.Controls.Add(Me.txtMes)
        Me.Controls.Add(Me.lblMes)
        Me.Controls.Add(Me.txtDia)
        Me.Controls.Add(Me.lblDia)
        Me.Controls.Add(Me.lblEnletras)
        Me.Controls.Add(Me.txtLetras)
        Me.Controls.Add(Me.optEscribir)
        Me.Controls.Add(Me.optLeer)
        Me.Controls.Add(Me.optEntrenar)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.cmdSiguiente)
        Me.Controls.Add(Me.lblLetras)
        Me.Controls.Add(Me.lblCifras)
        Me.Name = "frmEntrenar"
        Me.Text = "Entrenar"
        Me.ResumeLayout(False)

    End Sub

End Class

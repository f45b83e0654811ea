Partial Class frmSelecImMoviProd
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

    Friend WithEvents FechaUno As System.Windows.Forms.DateTimePicker
    Friend WithEvents FechaDos As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dos As System.Windows.Forms.Label
    Friend WithEvents Uno As System.Windows.Forms.Label
    Friend WithEvents Imprimir As System.Windows.Forms.CheckBox
    Friend WithEvents Exportar As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSelecImMoviProd))
        Me.FechaUno = New System.Windows.Forms.DateTimePicker()
        Me.FechaDos = New System.Windows.Forms.DateTimePicker()
        Me.Dos = New System.Windows.Forms.Label()
        Me.Uno = New System.Windows.Forms.Label()
        Me.Imprimir = New System.Windows.Forms.CheckBox()
        Me.Exportar = New System.Windows.Forms.CheckBox()
        Me.cmdSalir = New System.Windows.Forms.Button()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'FechaUno
        '
        Me.FechaUno.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaUno.Location = New System.Drawing.Point(72, 30)
        Me.FechaUno.Name = "FechaUno"
        Me.FechaUno.Size = New System.Drawing.Size(88, 20)
        Me.FechaUno.TabIndex = 126
        '
        'FechaDos
        '
        Me.FechaDos.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaDos.Location = New System.Drawing.Point(272, 30)
        Me.FechaDos.Name = "FechaDos"
        Me.FechaDos.Size = New System.Drawing.Size(88, 20)
        Me.FechaDos.TabIndex = 125
        '
        'Dos
        '
        Me.Dos.AutoSize = True
        Me.Dos.Location = New System.Drawing.Point(216, 32)
        Me.Dos.Name = "Dos"
        Me.Dos.Size = New System.Drawing.Size(34, 16)
        Me.Dos.TabIndex = 124
        Me.Dos.Text = "Hasta"
        '
        'Uno
        '
        Me.Uno.AutoSize = True
        Me.Uno.Location = New System.Drawing.Point(16, 32)
        Me.Uno.Name = "Uno"
        Me.Uno.Size = New System.Drawing.Size(37, 16)
        Me.Uno.TabIndex = 123
        Me.Uno.Text = "Desde"
        '
        'Imprimir
        '
        Me.Imprimir.Location = New System.Drawing.Point(272, 72)
        Me.Imprimir.Name = "Imprimir"
        Me.Imprimir.Size = New System.Drawing.Size(96, 24)
        Me.Imprimir.TabIndex = 122
        Me.Imprimir.Text = "Imprimir"
        '
        'Exportar
        '
        Me.Exportar.Location = New System.Drawing.Point(16, 72)
        Me.Exportar.Name = "Exportar"
        Me.Exportar.Size = New System.Drawing.Size(248, 24)
        Me.Exportar.TabIndex = 120
        Me.Exportar.Text = "Exportar a otros formatos. Vista por pantalla"
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalir.Location = New System.Drawing.Point(272, 112)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(104, 23)
        Me.cmdSalir.TabIndex = 119
        Me.cmdSalir.Text = "Salir"
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAceptar.Location = New System.Drawing.Point(16, 112)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(104, 23)
        Me.cmdAceptar.TabIndex = 118
        Me.cmdAceptar.Text = "Aceptar"
        '
        'frmSelecImMoviProd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(394, 159)
        Me.Controls.Add(Me.FechaUno)
        Me.Controls.Add(Me.FechaDos)
        Me.Controls.Add(Me.Dos)
        Me.Controls.Add(Me.Uno)
        Me.Controls.Add(Me.Imprimir)
        Me.Controls.Add(Me.Exportar)
        Me.Controls.Add(Me.cmdSalir)
        Me.Controls.Add(Me.cmdAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSelecImMoviProd"
        Me.Text = "  Seleccion de fechas para imprimir las lecturas"
        Me.ResumeLayout(False)

    End Sub
End Class

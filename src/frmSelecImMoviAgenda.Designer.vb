Partial Public Class frmSelecImMoviAgenda
    Inherits System.Windows.Forms.Form

#Region "Código generado por el Diseñador de Windows Forms "
    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Friend WithEvents FechaUno As System.Windows.Forms.DateTimePicker
    Friend WithEvents FechaDos As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dos As System.Windows.Forms.Label
    Friend WithEvents Uno As System.Windows.Forms.Label
    Friend WithEvents Imprimir As System.Windows.Forms.CheckBox
    Friend WithEvents Exportar As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSelecImMoviAgenda))
        Me.FechaUno = New System.Windows.Forms.DateTimePicker
        Me.FechaDos = New System.Windows.Forms.DateTimePicker
        Me.Dos = New System.Windows.Forms.Label
        Me.Uno = New System.Windows.Forms.Label
        Me.Imprimir = New System.Windows.Forms.CheckBox
        Me.Exportar = New System.Windows.Forms.CheckBox
        Me.cmdSalir = New System.Windows.Forms.Button
        Me.cmdAceptar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'FechaUno
        '
        Me.FechaUno.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaUno.Location = New System.Drawing.Point(80, 30)
        Me.FechaUno.Name = "FechaUno"
        Me.FechaUno.Size = New System.Drawing.Size(88, 20)
        Me.FechaUno.TabIndex = 134
        '
        'FechaDos
        '
        Me.FechaDos.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.FechaDos.Location = New System.Drawing.Point(288, 30)
        Me.FechaDos.Name = "FechaDos"
        Me.FechaDos.Size = New System.Drawing.Size(88, 20)
        Me.FechaDos.TabIndex = 133
        '
        'Dos
        '
        Me.Dos.AutoSize = True
        Me.Dos.Location = New System.Drawing.Point(232, 32)
        Me.Dos.Name = "Dos"
        Me.Dos.Size = New System.Drawing.Size(34, 16)
        Me.Dos.TabIndex = 132
        Me.Dos.Text = "Hasta"
        '
        'Uno
        '
        Me.Uno.AutoSize = True
        Me.Uno.Location = New System.Drawing.Point(24, 32)
        Me.Uno.Name = "Uno"
        Me.Uno.Size = New System.Drawing.Size(37, 16)
        Me.Uno.TabIndex = 131
        Me.Uno.Text = "Desde"
        '
        'Imprimir
        '
        Me.Imprimir.Location = New System.Drawing.Point(288, 72)
        Me.Imprimir.Name = "Imprimir"
        Me.Imprimir.Size = New System.Drawing.Size(64, 24)
        Me.Imprimir.TabIndex = 130
        Me.Imprimir.Text = "Imprimir"
        '
        'Exportar
        '
        Me.Exportar.Location = New System.Drawing.Point(32, 72)
        Me.Exportar.Name = "Exportar"
        Me.Exportar.Size = New System.Drawing.Size(248, 24)
        Me.Exportar.TabIndex = 129
        Me.Exportar.Text = "Exportar a otros formatos. Vista por pantalla"
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalir.Location = New System.Drawing.Point(288, 112)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(104, 23)
        Me.cmdSalir.TabIndex = 128
        Me.cmdSalir.Text = "Salir"
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAceptar.Location = New System.Drawing.Point(24, 112)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(104, 23)
        Me.cmdAceptar.TabIndex = 127
        Me.cmdAceptar.Text = "Aceptar"
        '
        'frmSelecImMoviAgenda
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(410, 152)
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
        Me.Name = "frmSelecImMoviAgenda"
        Me.Text = "  Seleccion de fechas pra imprimir la agenda"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class

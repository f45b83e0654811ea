Partial Class frmAltaAgenda
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Calendario As System.Windows.Forms.MonthCalendar
    Friend WithEvents Reloj As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
    Friend WithEvents VMedica As System.Windows.Forms.RadioButton
    Friend WithEvents VEnfermera As System.Windows.Forms.RadioButton
    Friend WithEvents txtConcepto As System.Windows.Forms.TextBox
    Friend WithEvents VAnalisis As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LisCita As System.Windows.Forms.DataGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAltaAgenda))
        Me.Calendario = New System.Windows.Forms.MonthCalendar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Reloj = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.VAnalisis = New System.Windows.Forms.RadioButton
        Me.cmdAceptar = New System.Windows.Forms.Button
        Me.cmdSalir = New System.Windows.Forms.Button
        Me.VMedica = New System.Windows.Forms.RadioButton
        Me.VEnfermera = New System.Windows.Forms.RadioButton
        Me.txtConcepto = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LisCita = New System.Windows.Forms.DataGrid
        Me.GroupBox1.SuspendLayout()
        CType(Me.LisCita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Calendario
        '
        Me.Calendario.Location = New System.Drawing.Point(32, 48)
        Me.Calendario.MaxSelectionCount = 1
        Me.Calendario.Name = "Calendario"
        Me.Calendario.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seleccione una fecha"
        '
        'Reloj
        '
        Me.Reloj.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.Reloj.Location = New System.Drawing.Point(32, 256)
        Me.Reloj.Name = "Reloj"
        Me.Reloj.ShowUpDown = True
        Me.Reloj.Size = New System.Drawing.Size(168, 20)
        Me.Reloj.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Seleccione una  hora"
        '
        'VAnalisis
        '
        Me.VAnalisis.Location = New System.Drawing.Point(264, 112)
        Me.VAnalisis.Name = "VAnalisis"
        Me.VAnalisis.Size = New System.Drawing.Size(184, 24)
        Me.VAnalisis.TabIndex = 1
        Me.VAnalisis.Text = "Analisis, Fondo de ojos, etc..."
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAceptar.Location = New System.Drawing.Point(264, 256)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(80, 23)
        Me.cmdAceptar.TabIndex = 14
        Me.cmdAceptar.Text = "Aceptar"
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalir.Location = New System.Drawing.Point(360, 256)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(80, 23)
        Me.cmdSalir.TabIndex = 15
        Me.cmdSalir.Text = "Salir"
        '
        'VMedica
        '
        Me.VMedica.Location = New System.Drawing.Point(264, 48)
        Me.VMedica.Name = "VMedica"
        Me.VMedica.TabIndex = 0
        Me.VMedica.Text = "Visita Medica"
        '
        'VEnfermera
        '
        Me.VEnfermera.Location = New System.Drawing.Point(264, 80)
        Me.VEnfermera.Name = "VEnfermera"
        Me.VEnfermera.Size = New System.Drawing.Size(112, 24)
        Me.VEnfermera.TabIndex = 1
        Me.VEnfermera.Text = "Visita Enfermeria"
        '
        'txtConcepto
        '
        Me.txtConcepto.Location = New System.Drawing.Point(264, 184)
        Me.txtConcepto.Multiline = True
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtConcepto.Size = New System.Drawing.Size(376, 56)
        Me.txtConcepto.TabIndex = 27
        Me.txtConcepto.Text = ""
        Me.txtConcepto.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(264, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 16)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Concepto"
        Me.Label3.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LisCita)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 328)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 208)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Visitas que tienes en la agenda"
        '
        'LisCita
        '
        Me.LisCita.AlternatingBackColor = System.Drawing.Color.OldLace
        Me.LisCita.BackColor = System.Drawing.Color.OldLace
        Me.LisCita.BackgroundColor = System.Drawing.Color.Tan
        Me.LisCita.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LisCita.CaptionBackColor = System.Drawing.Color.SaddleBrown
        Me.LisCita.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.LisCita.CaptionForeColor = System.Drawing.Color.OldLace
        Me.LisCita.DataMember = ""
        Me.LisCita.FlatMode = True
        Me.LisCita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.LisCita.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.LisCita.GridLineColor = System.Drawing.Color.Tan
        Me.LisCita.HeaderBackColor = System.Drawing.Color.Wheat
        Me.LisCita.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.LisCita.HeaderForeColor = System.Drawing.Color.SaddleBrown
        Me.LisCita.LinkColor = System.Drawing.Color.DarkSlateBlue
        Me.LisCita.Location = New System.Drawing.Point(16, 24)
        Me.LisCita.Name = "LisCita"
        Me.LisCita.ParentRowsBackColor = System.Drawing.Color.OldLace
        Me.LisCita.ParentRowsForeColor = System.Drawing.Color.DarkSlateGray
        Me.LisCita.PreferredColumnWidth = 150
        Me.LisCita.ReadOnly = True
        Me.LisCita.SelectionBackColor = System.Drawing.Color.SlateGray
        Me.LisCita.SelectionForeColor = System.Drawing.Color.White
        Me.LisCita.Size = New System.Drawing.Size(384, 168)
        Me.LisCita.TabIndex = 0
        '
        'frmAltaAgenda
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(458, 552)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtConcepto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdSalir)
        Me.Controls.Add(Me.cmdAceptar)
        Me.Controls.Add(Me.Reloj)
        Me.Controls.Add(Me.Calendario)
        Me.Controls.Add(Me.VMedica)
        Me.Controls.Add(Me.VEnfermera)
        Me.Controls.Add(Me.VAnalisis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAltaAgenda"
        Me.Text = "  Agenda"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.LisCita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Public Class frmProveedores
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdEli As System.Windows.Forms.Button
    Friend WithEvents cmdModi As System.Windows.Forms.Button
    Friend WithEvents cmdAlta As System.Windows.Forms.Button
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents Fecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents comTiempo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Regilla As System.Windows.Forms.ListView
    Friend WithEvents CFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents CConcepto As System.Windows.Forms.ColumnHeader
    Friend WithEvents CLectura As System.Windows.Forms.ColumnHeader
    Friend WithEvents CDosis As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
    Friend WithEvents cmdAnadir As System.Windows.Forms.Button
    Friend WithEvents txtLectura As System.Windows.Forms.TextBox
    Friend WithEvents txtDosis As System.Windows.Forms.TextBox
    Friend WithEvents CId As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdModif As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdAyuda As System.Windows.Forms.Button
    Friend WithEvents L As System.Windows.Forms.Label
    Friend WithEvents txtNotas As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CNotas As System.Windows.Forms.ColumnHeader
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProveedores))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdEli = New System.Windows.Forms.Button
        Me.cmdModi = New System.Windows.Forms.Button
        Me.cmdAlta = New System.Windows.Forms.Button
        Me.txtLectura = New System.Windows.Forms.TextBox
        Me.cmdAceptar = New System.Windows.Forms.Button
        Me.L = New System.Windows.Forms.Label
        Me.Fecha = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.comTiempo = New System.Windows.Forms.ComboBox
        Me.txtDosis = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Regilla = New System.Windows.Forms.ListView
        Me.CFecha = New System.Windows.Forms.ColumnHeader
        Me.CConcepto = New System.Windows.Forms.ColumnHeader
        Me.CLectura = New System.Windows.Forms.ColumnHeader
        Me.CDosis = New System.Windows.Forms.ColumnHeader
        Me.CId = New System.Windows.Forms.ColumnHeader
        Me.CNotas = New System.Windows.Forms.ColumnHeader
        Me.cmdSalir = New System.Windows.Forms.Button
        Me.cmdAnadir = New System.Windows.Forms.Button
        Me.cmdModif = New System.Windows.Forms.Button
        Me.cmdAyuda = New System.Windows.Forms.Button
        Me.txtNotas = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdEli)
        Me.GroupBox1.Controls.Add(Me.cmdModi)
        Me.GroupBox1.Controls.Add(Me.cmdAlta)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(512, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seleccione operacion"
        '
        'cmdEli
        '
        Me.cmdEli.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEli.Location = New System.Drawing.Point(352, 40)
        Me.cmdEli.Name = "cmdEli"
        Me.cmdEli.Size = New System.Drawing.Size(136, 23)
        Me.cmdEli.TabIndex = 2
        Me.cmdEli.Text = "Eliminar Lectura"
        '
        'cmdModi
        '
        Me.cmdModi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdModi.Location = New System.Drawing.Point(184, 40)
        Me.cmdModi.Name = "cmdModi"
        Me.cmdModi.Size = New System.Drawing.Size(136, 23)
        Me.cmdModi.TabIndex = 1
        Me.cmdModi.Text = "Modificacion Lectura"
        '
        'cmdAlta
        '
        Me.cmdAlta.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAlta.Location = New System.Drawing.Point(24, 39)
        Me.cmdAlta.Name = "cmdAlta"
        Me.cmdAlta.Size = New System.Drawing.Size(136, 23)
        Me.cmdAlta.TabIndex = 0
        Me.cmdAlta.Text = "Alta Lectura"
        '
        'txtLectura
        '
        Me.txtLectura.Location = New System.Drawing.Point(336, 160)
        Me.txtLectura.Name = "txtLectura"
        Me.txtLectura.Size = New System.Drawing.Size(80, 20)
        Me.txtLectura.TabIndex = 6
        Me.txtLectura.Text = "0"
        Me.txtLectura.Visible = False
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAceptar.Location = New System.Drawing.Point(16, 512)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(128, 23)
        Me.cmdAceptar.TabIndex = 14
        Me.cmdAceptar.Visible = False
        '
        'L
        '
        Me.L.AutoSize = True
        Me.L.Location = New System.Drawing.Point(16, 136)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(36, 16)
        Me.L.TabIndex = 1
        Me.L.Text = "Fecha"
        Me.L.Visible = False
        '
        'Fecha
        '
        Me.Fecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha.Location = New System.Drawing.Point(16, 160)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(120, 20)
        Me.Fecha.TabIndex = 2
        Me.Fecha.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(336, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Lectura"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(168, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Concepto"
        Me.Label3.Visible = False
        '
        'comTiempo
        '
        Me.comTiempo.Items.AddRange(New Object() {"Desayuno", "Almuerzo", "Cena", "Extra"})
        Me.comTiempo.Location = New System.Drawing.Point(168, 160)
        Me.comTiempo.Name = "comTiempo"
        Me.comTiempo.Size = New System.Drawing.Size(121, 21)
        Me.comTiempo.TabIndex = 4
        Me.comTiempo.Visible = False
        '
        'txtDosis
        '
        Me.txtDosis.Location = New System.Drawing.Point(448, 160)
        Me.txtDosis.Name = "txtDosis"
        Me.txtDosis.Size = New System.Drawing.Size(80, 20)
        Me.txtDosis.TabIndex = 8
        Me.txtDosis.Text = "0"
        Me.txtDosis.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(448, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Dosis insulina"
        Me.Label1.Visible = False
        '
        'Regilla
        '
        Me.Regilla.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.Regilla.CheckBoxes = True
        Me.Regilla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CFecha, Me.CConcepto, Me.CLectura, Me.CDosis, Me.CId, Me.CNotas})
        Me.Regilla.FullRowSelect = True
        Me.Regilla.GridLines = True
        Me.Regilla.Location = New System.Drawing.Point(16, 328)
        Me.Regilla.MultiSelect = False
        Me.Regilla.Name = "Regilla"
        Me.Regilla.Size = New System.Drawing.Size(512, 145)
        Me.Regilla.TabIndex = 13
        Me.Regilla.View = System.Windows.Forms.View.Details
        Me.Regilla.Visible = False
        '
        'CFecha
        '
        Me.CFecha.Text = "Fecha"
        Me.CFecha.Width = 110
        '
        'CConcepto
        '
        Me.CConcepto.Text = "Concepto"
        Me.CConcepto.Width = 110
        '
        'CLectura
        '
        Me.CLectura.Text = "Lectura"
        Me.CLectura.Width = 110
        '
        'CDosis
        '
        Me.CDosis.Text = "Dosis"
        Me.CDosis.Width = 110
        '
        'CId
        '
        Me.CId.Text = "Id"
        '
        'CNotas
        '
        Me.CNotas.Text = "Observaciones"
        Me.CNotas.Width = 100
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalir.Location = New System.Drawing.Point(400, 512)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(128, 23)
        Me.cmdSalir.TabIndex = 16
        Me.cmdSalir.Text = "Salir"
        '
        'cmdAnadir
        '
        Me.cmdAnadir.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnadir.Location = New System.Drawing.Point(16, 280)
        Me.cmdAnadir.Name = "cmdAnadir"
        Me.cmdAnadir.Size = New System.Drawing.Size(272, 23)
        Me.cmdAnadir.TabIndex = 11
        Me.cmdAnadir.Visible = False
        '
        'cmdModif
        '
        Me.cmdModif.BackColor = System.Drawing.SystemColors.Control
        Me.cmdModif.Location = New System.Drawing.Point(336, 280)
        Me.cmdModif.Name = "cmdModif"
        Me.cmdModif.Size = New System.Drawing.Size(192, 23)
        Me.cmdModif.TabIndex = 12
        Me.cmdModif.Visible = False
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAyuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAyuda.Location = New System.Drawing.Point(312, 512)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.TabIndex = 15
        Me.cmdAyuda.Text = "?"
        '
        'txtNotas
        '
        Me.txtNotas.Location = New System.Drawing.Point(16, 232)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Size = New System.Drawing.Size(512, 20)
        Me.txtNotas.TabIndex = 10
        Me.txtNotas.Text = ""
        Me.txtNotas.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(295, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Observaciones (Campo para indicar hipoglucemias, etc...)"
        Me.Label2.Visible = False
        '
        'frmProveedores
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
        Me.ClientSize = New System.Drawing.Size(562, 551)
        Me.Controls.Add(Me.txtNotas)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdAyuda)
        Me.Controls.Add(Me.cmdModif)
        Me.Controls.Add(Me.cmdAnadir)
        Me.Controls.Add(Me.cmdSalir)
        Me.Controls.Add(Me.Regilla)
        Me.Controls.Add(Me.txtDosis)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.comTiempo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdAceptar)
        Me.Controls.Add(Me.Fecha)
        Me.Controls.Add(Me.L)
        Me.Controls.Add(Me.txtLectura)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmProveedores"
        Me.Text = "  Lecturas"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

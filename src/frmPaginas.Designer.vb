Partial Public Class frmPaginas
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
    Friend WithEvents Programas As System.Windows.Forms.LinkLabel
    Friend WithEvents Creamos As System.Windows.Forms.LinkLabel
    Friend WithEvents ss As System.Windows.Forms.LinkLabel
    Friend WithEvents Portal As System.Windows.Forms.LinkLabel
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPaginas))
        Me.Programas = New System.Windows.Forms.LinkLabel
        Me.Creamos = New System.Windows.Forms.LinkLabel
        Me.ss = New System.Windows.Forms.LinkLabel
        Me.Portal = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Programas
        '
        Me.Programas.AutoSize = True
        Me.Programas.Location = New System.Drawing.Point(24, 32)
        Me.Programas.Name = "Programas"
        Me.Programas.Size = New System.Drawing.Size(110, 16)
        Me.Programas.TabIndex = 0
        Me.Programas.TabStop = True
        Me.Programas.Text = "Desarrollo de Software"
        Me.Programas.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Creamos
        '
        Me.Creamos.AutoSize = True
        Me.Creamos.Location = New System.Drawing.Point(24, 64)
        Me.Creamos.Name = "Creamos"
        Me.Creamos.Size = New System.Drawing.Size(93, 16)
        Me.Creamos.TabIndex = 1
        Me.Creamos.TabStop = True
        Me.Creamos.Text = "Estudio de Diseño"
        '
        'ss
        '
        Me.ss.AutoSize = True
        Me.ss.Location = New System.Drawing.Point(24, 96)
        Me.ss.Name = "ss"
        Me.ss.Size = New System.Drawing.Size(90, 16)
        Me.ss.TabIndex = 2
        Me.ss.TabStop = True
        Me.ss.Text = "Seguridad Social"
        '
        'Portal
        '
        Me.Portal.Location = New System.Drawing.Point(24, 136)
        Me.Portal.Name = "Portal"
        Me.Portal.TabIndex = 3
        Me.Portal.TabStop = True
        Me.Portal.Text = "Portal  Programas"
        '
        'frmPaginas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(282, 175)
        Me.Controls.Add(Me.Portal)
        Me.Controls.Add(Me.ss)
        Me.Controls.Add(Me.Creamos)
        Me.Controls.Add(Me.Programas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPaginas"
        Me.Text = "  Paginas web de interes"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class

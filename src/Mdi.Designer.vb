Partial Class Mdi
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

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
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuLecturas As System.Windows.Forms.MenuItem
    Friend WithEvents Barra As System.Windows.Forms.StatusBar
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAltaA As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEliA As System.Windows.Forms.MenuItem
    Friend WithEvents MenuImprimi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuImprimir As System.Windows.Forms.MenuItem
    Friend WithEvents MenuImAgenda As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAcerca As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPaginas As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Mdi))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuLecturas = New System.Windows.Forms.MenuItem()
        Me.MenuImprimi = New System.Windows.Forms.MenuItem()
        Me.MenuImprimir = New System.Windows.Forms.MenuItem()
        Me.MenuImAgenda = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuAltaA = New System.Windows.Forms.MenuItem()
        Me.MenuEliA = New System.Windows.Forms.MenuItem()
        Me.MenuPaginas = New System.Windows.Forms.MenuItem()
        Me.MenuAcerca = New System.Windows.Forms.MenuItem()
        Me.Barra = New System.Windows.Forms.StatusBar()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuLecturas, Me.MenuItem1, Me.MenuImprimi, Me.MenuPaginas, Me.MenuAcerca})
        '
        'MenuLecturas
        '
        Me.MenuLecturas.Index = 0
        Me.MenuLecturas.Text = "Lecturas  "
        '
        'MenuImprimi
        '
        Me.MenuImprimi.Index = 2
        Me.MenuImprimi.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuImprimir, Me.MenuImAgenda})
        Me.MenuImprimi.Text = "Imprimir  "
        '
        'MenuImprimir
        '
        Me.MenuImprimir.Index = 0
        Me.MenuImprimir.Text = "Lecturas"
        '
        'MenuImAgenda
        '
        Me.MenuImAgenda.Index = 1
        Me.MenuImAgenda.Text = "Agenda"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAltaA, Me.MenuEliA})
        Me.MenuItem1.Text = "Agenda  "
        '
        'MenuAltaA
        '
        Me.MenuAltaA.Index = 0
        Me.MenuAltaA.Text = "Alta Visita"
        '
        'MenuEliA
        '
        Me.MenuEliA.Index = 1
        Me.MenuEliA.Text = "Eliminar Visita"
        '
        'MenuPaginas
        '
        Me.MenuPaginas.Index = 3
        Me.MenuPaginas.Text = "Paginas Web de interes  "
        '
        'MenuAcerca
        '
        Me.MenuAcerca.Index = 4
        Me.MenuAcerca.Text = "Acerca de...  "
        '
        'Barra
        '
        Me.Barra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barra.Location = New System.Drawing.Point(0, 435)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(904, 22)
        Me.Barra.TabIndex = 4
        Me.Barra.Text = "Servicios Informaticos Ejemplo / contacto@servicios.example /  www.servicios.exa" & _
        "mple / T: 555000100 - 555000101"
        '
        'Mdi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(904, 457)
        Me.Controls.Add(Me.Barra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "Mdi"
        Me.Text = "  Control de dosis de insulina y lecturas de glucosa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

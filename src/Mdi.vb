''' <summary>
''' Main multiple-document window whose menu handlers each open one child form inside it. Most
''' handlers first read a shared flag, declared outside this class, that belongs to their option. If
''' the flag equals 1, they show an information message instead of opening anything. Otherwise they
''' create a new form, set its MdiParent to this window, show it and activate it. The About handler
''' skips the check.
''' </summary>
Public Class Mdi

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Private Sub MenuLecturas_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLecturas.Click
        ' Only a value of exactly 1 blocks the form. Any other value, including 0, opens another
        ' copy. This handler only reads the flag and never changes it.
        If Lectura = 1 Then
            MsgBox("Ya tiene abierta una ventana con esta opcion", MsgBoxStyle.Information, "Informacion del Sistema")
        Else
            Dim newmdiform As New frmProveedores
            ' MdiParent is set before Show so the child opens inside this window's client area
            ' rather than as a separate top-level window.
            newmdiform.MdiParent = Me
            newmdiform.Show()
            ' Activate brings the new child to the front, above any children already open.
            newmdiform.Activate()
        End If
    End Sub
    Private Sub MenuImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImprimir.Click
        ' This is the same guard pattern, here for the Listado flag.
        If Listado = 1 Then
            MsgBox("Ya tiene abierta una ventana con esta opcion", MsgBoxStyle.Information, "Informacion del Sistema")
        Else
            Dim newmdiform As New frmSelecImMoviProd
            newmdiform.MdiParent = Me
            newmdiform.Show()
            newmdiform.Activate()
        End If
    End Sub

    Private Sub MenuAltaA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAltaA.Click
        If AltaAg = 1 Then
            MsgBox("Ya tiene abierta una ventana con esta opcion", MsgBoxStyle.Information, "Informacion del Sistema")
        Else
            Dim newmdiform As New frmAltaAgenda
            newmdiform.MdiParent = Me
            newmdiform.Show()
            newmdiform.Activate()
        End If
    End Sub

    Private Sub MenuEliA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEliA.Click
        If EliAg = 1 Then
            MsgBox("Ya tiene abierta una ventana con esta opcion", MsgBoxStyle.Information, "Informacion del Sistema")
        Else
            Dim newmdiform As New frmBajaAgenda
            newmdiform.MdiParent = Me
            newmdiform.Show()
            newmdiform.Activate()
        End If
    End Sub

    Private Sub MenuImAgenda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImAgenda.Click
        If ListadoAgenda = 1 Then
            MsgBox("Ya tiene abierta una ventana con esta opcion", MsgBoxStyle.Information, "Informacion del Sistema")
        Else
            Dim newmdiform As New frmSelecImMoviAgenda
            newmdiform.MdiParent = Me
            newmdiform.Show()
            newmdiform.Activate()
        End If
    End Sub

    Private Sub MenuAcerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAcerca.Click
        ' No flag is consulted here, so each click adds another About form inside the window.
        Dim newmdiform As New frmAcerde
        newmdiform.MdiParent = Me
        newmdiform.Show()
        newmdiform.Activate()
    End Sub

    Private Sub MenuPaginas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPaginas.Click
        If Pagina = 1 Then
            MsgBox("Ya tiene abierta una ventana con esta opcion", MsgBoxStyle.Information, "Informacion del Sistema")
        Else
            Dim newmdiform As New frmPaginas
            newmdiform.MdiParent = Me
            newmdiform.Show()
            newmdiform.Activate()
        End If
    End Sub
End Class

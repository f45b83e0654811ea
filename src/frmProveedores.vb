' This is a form for adding, editing and deleting rows of the Lectura table (date, concept,
' reading, dose, notes) for a chosen date. The three mode buttons set up the same controls and
' change the captions of cmdAceptar, cmdAnadir and cmdModif. Each click handler picks its action
' from the button's current caption, so those captions hold the form's mode. The grid Regilla
' keeps one layout throughout: text is the date, and sub-items 1, 2, 3, 4 and 5 are concept,
' reading, dose, Id and notes. Rows are prepared in the grid first and only reach the database
' when Aceptar, Modificar or Elimina runs.
Imports System.Data.OleDb
Imports ADODB
Partial Public Class frmProveedores

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de llamar a InitializeComponent()

    End Sub

#Region " Variables "
    ''' <summary>
    ''' This text box is never placed on the form; Aceptar passes it to CNuevaLinea.Linea and then
    ''' reads its Text.
    ''' </summary>
    Dim Id As New TextBox
    ''' <summary>
    ''' This is the Id value for the next inserted row; Aceptar raises it by one after each insert.
    ''' </summary>
    Dim Linea As Integer
    ''' <summary>
    ''' ElementoSeleccionado sets this to True when the checked count is not exactly one;
    ''' EliminarRejilla reads it and resets it.
    ''' </summary>
    Dim Demas As Boolean = False
#End Region
    ''' <summary>
    ''' Add mode shows every entry control and clears both the fields and the grid, so any rows
    ''' loaded in another mode are dropped.
    ''' </summary>
    Private Sub cmdAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlta.Click
        Label1.Visible = True
        L.Visible = True
        L.Text = "Fecha"
        Label3.Visible = True
        Label4.Visible = True
        comTiempo.Visible = True
        Fecha.Visible = True
        txtLectura.Visible = True
        txtDosis.Visible = True
        Regilla.Visible = True

        cmdAlta.BackColor = Color.Red
        cmdModi.BackColor = Color.Silver
        cmdEli.BackColor = Color.Silver

        cmdAceptar.Visible = True
        cmdAceptar.Text = "Aceptar"

        cmdAnadir.Visible = True
        cmdAnadir.Text = "Añadir a la rejilla"

        cmdModif.Visible = False
        cmdModif.Text = ""

        Label2.Visible = True
        txtNotas.Visible = True
        ' Check boxes are needed here because EliminarRejilla removes rows by their Checked state,
        ' not by selection.
        Regilla.CheckBoxes = True

        Limpiar()
        Regilla.Items.Clear()
    End Sub
    ''' <summary>
    ''' Modify mode edits the selected grid row, so check boxes are turned off and cmdModif becomes
    ''' the button that writes the fields back into the grid.
    ''' </summary>
    Private Sub cmdModi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModi.Click
        Label1.Visible = True
        L.Visible = True
        L.Text = "Seleccione una Fecha"
        Label3.Visible = True
        Label4.Visible = True
        comTiempo.Visible = True
        Fecha.Visible = True
        txtLectura.Visible = True
        txtDosis.Visible = True
        Regilla.Visible = True

        cmdModi.BackColor = Color.Red
        cmdAlta.BackColor = Color.Silver
        cmdEli.BackColor = Color.Silver

        cmdAceptar.Visible = True
        cmdAceptar.Text = "Modificar"

        cmdAnadir.Visible = True
        cmdAnadir.Text = "Pulsar para cargar los registros de la fecha"

        cmdModif.Visible = True
        cmdModif.Text = "Aceptar nuevos valores"
        Regilla.CheckBoxes = False

        Label2.Visible = True
        txtNotas.Visible = True
        Limpiar()
        Regilla.Items.Clear()
    End Sub
    ''' <summary>
    ''' Delete mode hides the value fields; only the date picker and the grid are needed to find and
    ''' remove a stored row.
    ''' </summary>
    Private Sub cmdEli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEli.Click
        Label1.Visible = False
        L.Visible = True
        L.Text = "Fecha"
        Label3.Visible = False
        Label4.Visible = False
        comTiempo.Visible = False
        Fecha.Visible = True
        txtLectura.Visible = False
        txtDosis.Visible = False
        Regilla.Visible = True

        cmdEli.BackColor = Color.Red
        cmdModi.BackColor = Color.Silver
        cmdAlta.BackColor = Color.Silver

        cmdAnadir.Visible = True
        cmdAnadir.Text = "Pulsar para cargar los registros de la fecha"

        cmdAceptar.Visible = True
        cmdAceptar.Text = "Eliminar"

        cmdModif.Visible = False
        cmdModif.Text = ""
        Regilla.CheckBoxes = False

        Label2.Visible = False
        txtNotas.Visible = False

        Limpiar()
        Regilla.Items.Clear()
    End Sub
    ''' <summary>
    ''' The captions compared here must match exactly the texts set by the three mode handlers, or
    ''' no action runs.
    ''' </summary>
    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click

        Select Case cmdAceptar.Text
            Case "Aceptar"
                Aceptar()
            Case "Modificar"
                Modificar()
            Case "Eliminar"
                Elimina()
        End Select
    End Sub
#Region " Procedimiento Agregar "
    ''' <summary>
    ''' A new row gets an empty sub-item 4 so that notes stay at index 5, the same layout
    ''' CargarRegistros builds with the stored Id there.
    ''' </summary>
    Private Sub Agregar()

        If comTiempo.Text = "" Then
            MsgBox("Falta seleccionar un Concepto", MsgBoxStyle.Critical, "Informacion del Sistema")
            Exit Sub
        Else
            Dim Lista As New ListViewItem
            Lista.Text = Fecha.Text
            Lista.SubItems.Add(comTiempo.Text)
            Lista.SubItems.Add(txtLectura.Text)
            Lista.SubItems.Add(txtDosis.Text)
            Lista.SubItems.Add("")
            Lista.SubItems.Add(txtNotas.Text)
            Regilla.Items.Add(Lista)
            ' After the first row is added, cmdModif becomes the button that removes a checked row
            ' from the grid.
            cmdModif.Visible = True
            cmdModif.Text = "Eliminar de la rejilla"
        End If
    End Sub

#End Region
#Region " Procedimiento Comillas "
    ''' <summary>
    ''' Single quotes are doubled so the text can sit inside a quoted SQL literal; O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function Comillas(ByVal Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function
#End Region
#Region " Procedimiento Aceptar "
    ''' <summary>
    ''' Every grid row is inserted with consecutive Id values taken from Linea, so with three rows
    ''' starting at 10 the rows get 10, 11 and 12. The VALUES list has no column names, so its order
    ''' (Id, date, concept, reading, dose, notes) must match the table's column order.
    ''' </summary>
    Private Sub Aceptar()
        Dim c As New Datos
        Dim S As String
        S = "Select Max(Id) From Lectura"
        CNuevaLinea.Linea(S, "Lectura", Id)
        Linea = Id.Text

        Dim i As Integer

        For i = 0 To Regilla.Items.Count - 1
            S = "insert into Lectura"
            S = S & " values (" & Linea
            S = S & ",'" & Comillas(Regilla.Items(i).Text) & "'"
            S = S & ",'" & Comillas(Regilla.Items(i).SubItems(1).Text) & "'"
            S = S & ",'" & Comillas(Regilla.Items(i).SubItems(2).Text) & "'"
            S = S & ",'" & Comillas(Regilla.Items(i).SubItems(3).Text) & "'"
            ' Concatenating Nothing adds an empty string, so empty notes are stored as ''.
            If Regilla.Items(i).SubItems(5).Text = "" Then
                S = S & ",'" & Nothing & "')"
            Else
                S = S & ",'" & Comillas(Regilla.Items(i).SubItems(5).Text) & "')"
            End If
            c.InsertarDatos(S)
            Linea = Linea + 1
        Next i

        ' The result is checked only once, after every row has been sent.
        If c.Correcto = True Then
            MsgBox("Datos almacenados", MsgBoxStyle.Information, "Informacion del Sistema")
            Limpiar()
            Regilla.Items.Clear()
        End If
    End Sub
#End Region
#Region " Procedimiento CargarRegistros "
    ''' <summary>
    ''' The grid is replaced with every stored row whose Fecha equals the picker's date. The date is
    ''' written between # signs in month/day/year order, whatever the machine's locale is.
    ''' </summary>
    Private Sub CargarRegistros()
        Regilla.Items.Clear()

        Dim ADaLectura As OleDbDataAdapter
        Dim Lin As DataRow
        Dim DsLectura As DataSet
        Dim DtLectura As DataTable

        Dim CSQL As String
        CSQL = "Select * From Lectura Where Fecha=#" & Fecha.Value.Month & "/" & Fecha.Value.Day & "/" & Fecha.Value.Year & "#"

        ADaLectura = New OleDbDataAdapter(CSQL, Conexion)

        DsLectura = New DataSet
        ADaLectura.Fill(DsLectura, "Lectura")

        DtLectura = DsLectura.Tables("Lectura")

        ' Columns are read by position: column 0 (the Id) goes to sub-item 4, and columns 1 to 5
        ' fill the text and sub-items 1, 2, 3 and 5.
        For Each Lin In DtLectura.Rows
            Dim Lista As New ListViewItem
            Lista.Text = Lin(1)
            Lista.SubItems.Add(Lin(2))
            Lista.SubItems.Add(Lin(3))
            Lista.SubItems.Add(Lin(4))
            Lista.SubItems.Add(Lin(0))
            Lista.SubItems.Add(Lin(5))
            Regilla.Items.Add(Lista)
        Next

    End Sub
#End Region
#Region "Pasar a Rejilla "
    ''' <summary>
    ''' Only the first selected row takes the edit fields; its date and Id are left alone, and
    ''' nothing is saved until Modificar runs.
    ''' </summary>
    Private Sub PasarARejilla()
        Dim j As Integer
        For j = 0 To Regilla.Items.Count - 1
            If Regilla.Items(j).Selected = True Then
                Regilla.Items(j).SubItems(1).Text = comTiempo.Text
                Regilla.Items(j).SubItems(2).Text = txtLectura.Text
                Regilla.Items(j).SubItems(3).Text = txtDosis.Text
                Regilla.Items(j).SubItems(5).Text = txtNotas.Text
                Exit For
            End If
        Next j
    End Sub
#End Region
#Region " Procedimiento Modificar "
    ''' <summary>
    ''' One UPDATE is sent for every grid row, changed or not, matched by the Id in sub-item 4. The
    ''' guard checks only the concept box, not the grid.
    ''' </summary>
    Private Sub Modificar()
        Dim Cad As String
        Dim i As Integer

        If comTiempo.Text = "" Then
            MsgBox("Debe seleccionar un Concepto", MsgBoxStyle.Exclamation, "Informacion del Sistema")
            Exit Sub
        Else
            For i = 0 To Regilla.Items.Count - 1
                Cad = "UPDATE Lectura SET Fecha='" & Comillas(Regilla.Items(i).Text) & "'"
                Cad = Cad & ", Concepto='" & Comillas(Regilla.Items(i).SubItems(1).Text) & "'"
                ' Val reads the reading as a number and stops at the first character it cannot
                ' use, so "12.5" gives 12.5 but "12,5" gives 12.
                Cad = Cad & ", Lectura=" & Val(Regilla.Items(i).SubItems(2).Text)
                Cad = Cad & ", Dosis='" & Comillas(Regilla.Items(i).SubItems(3).Text) & "'"
                If Regilla.Items(i).SubItems(5).Text = "" Then
                    Cad = Cad & ", Notas='" & Nothing & "'"
                Else
                    Cad = Cad & ", Notas='" & Comillas(Regilla.Items(i).SubItems(5).Text) & "'"
                End If

                Cad = Cad & " WHERE Id=" & Val(Regilla.Items(i).SubItems(4).Text)
                CUpdate.Update(Cad)
            Next i
            If CUpdate.Correcto = True Then
                MsgBox("Elemento modificado", MsgBoxStyle.Information, "Informacion del Sistema")
                Limpiar()
            End If
        End If
    End Sub
#End Region
#Region " Procedimiento Elimina "
    ''' <summary>
    ''' After a Yes answer, the first selected row is deleted by its Id and removed from the grid. A
    ''' row without a stored Id has an empty sub-item 4, which Val turns into 0.
    ''' </summary>
    Private Sub Elimina()
        Dim CDel As New CDelete
        Dim CSQL As String
        Dim i As Integer
        ' MsgBox returns a MsgBoxResult, which is stored here as an Integer and compared with Yes.
        Dim respuesta As Integer = MsgBox("Se dispone a eliminar un elemento. ¿Desea continuar?", MsgBoxStyle.YesNo, "Informacion del Sistema")
        If respuesta = MsgBoxResult.Yes Then
            For i = 0 To Regilla.Items.Count - 1
                If Regilla.Items(i).Selected = True Then
                    CSQL = "Delete From Lectura Where Id=" & Val(Regilla.Items(i).SubItems(4).Text)
                    CDel.Borrar(CSQL)
                    Regilla.Items(i).Remove()
                    Exit For
                End If
            Next
            If CDel.Correcto = True Then
                MsgBox("Elemento eliminado", MsgBoxStyle.Information, "informacion del Sistema")
                Limpiar()
            End If

        End If
    End Sub
#End Region

    ''' <summary>
    ''' The shared Lectura value is 1 while this form is open; Closing sets it back to 0. The form
    ''' also opens at the screen's top-left corner.
    ''' </summary>
    Private Sub frmProveedores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lectura = 1
        Me.Top = 0
        Me.Left = 0
    End Sub
    Private Sub frmProveedores_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Lectura = 0
    End Sub
    ''' <summary>
    ''' The numeric boxes are reset to "0" rather than blank, so txtLectura passes its IsNumeric
    ''' check.
    ''' </summary>
    Private Sub Limpiar()
        comTiempo.Text = ""
        txtLectura.Text = "0"
        txtDosis.Text = "0"
        txtNotas.Text = ""
    End Sub
    ''' <summary>
    ''' Add mode stages a new row in the grid, while the other modes load the stored rows for the
    ''' picked date.
    ''' </summary>
    Private Sub cmdAnadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnadir.Click

        Select Case cmdAnadir.Text

            Case "Añadir a la rejilla"
                Agregar()
            Case "Pulsar para cargar los registros de la fecha"
                CargarRegistros()
        End Select

    End Sub

    ''' <summary>
    ''' The caption depends on the last action: a row added in Add mode gives the grid-removal
    ''' caption, and Modify mode gives the write-back caption.
    ''' </summary>
    Private Sub cmdModif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModif.Click

        Select Case cmdModif.Text

            Case "Eliminar de la rejilla"
                EliminarRejilla()
            Case "Aceptar nuevos valores"
                PasarARejilla()

        End Select
    End Sub

    ''' <summary>
    ''' IsNumeric("") is False, so a blank reading also shows the message and focus is sent back to
    ''' the box.
    ''' </summary>
    Private Sub txtLectura_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLectura.Leave
        If IsNumeric(txtLectura.Text) = False Then
            MsgBox("El campo Lectura solo admite valores numericos", MsgBoxStyle.Information, "Informacion del Sistema")
            txtLectura.Focus()
        End If
    End Sub
    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' A row is removed only when exactly one is checked. Demas is reset before returning so the
    ''' next attempt starts clean.
    ''' </summary>
    Private Sub EliminarRejilla()

        ElementoSeleccionado()

        If Demas = True Then
            Demas = False
            Exit Sub
        End If
        Dim i As Integer
        For i = 0 To Regilla.Items.Count - 1
            If Regilla.Items(i).Checked = True Then
                Regilla.Items(i).Remove()
                Exit For
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Num starts at 0 and counts checked rows; both zero and more than one set Demas.
    ''' </summary>
    Private Sub ElementoSeleccionado()
        Dim Num As Integer
        Dim i As Integer
        For i = 0 To Regilla.Items.Count - 1
            If Regilla.Items(i).Checked = True Then
                Num = Num + 1
            End If
        Next i

        If Num > 1 Then
            MsgBox("Le recordamos que tiene seleccionado MAS de un Elemento", MsgBoxStyle.Critical, "Informacion del Sistema")
            Demas = True
        End If
        If Num < 1 Then
            MsgBox("Le recordamos no tiene seleccionado ningun Elemento", MsgBoxStyle.Critical, "Informacion del Sistema")
            Demas = True
        End If
    End Sub

    ''' <summary>
    ''' In Modify mode, selecting a row copies its values into the edit fields; PasarARejilla later
    ''' writes the edited values back into that row.
    ''' </summary>
    Private Sub Regilla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Regilla.SelectedIndexChanged

        If cmdModif.Text = "Aceptar nuevos valores" Then
            Dim i As Integer

            For i = 0 To Regilla.Items.Count - 1
                If Regilla.Items(i).Selected = True Then
                    comTiempo.Text = Regilla.Items(i).SubItems(1).Text
                    txtLectura.Text = Regilla.Items(i).SubItems(2).Text
                    txtDosis.Text = Regilla.Items(i).SubItems(3).Text
                    txtNotas.Text = Regilla.Items(i).SubItems(5).Text
                    Exit For
                End If
            Next i

        End If
    End Sub

    ''' <summary>
    ''' The help form is shown modally, so Dispose runs only after the user closes it.
    ''' </summary>
    Private Sub cmdAyuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAyuda.Click
        Dim f As New frmAyudaLectura
        f.ShowDialog()
        f.Activate()
        f.Dispose()
    End Sub


End Class

' Form for adding a visit to the Agenda table, with the existing visits listed in the LisCita
' grid. Accept checks that a visit type is chosen, then calls MirarOtra to look for a visit of the
' same type on the same date. Visita then passes a Max(IdVisita) query and txtVisita to
' CNuevaLinea.Linea, and the text of txtVisita becomes the first value of the INSERT. After a
' successful save the form is reset and the grid is reloaded.
Imports System.Data.OleDb
Public Class frmAltaAgenda
    ''' <summary>
    ''' OK is set by MirarOtra to the same value it returns, and cleared after a successful save.
    ''' </summary>
    Dim OK As Boolean = False
    Dim QueEs As Boolean = False
    ''' <summary>
    ''' txtVisita is never added to the form's controls; it only carries the visit number text from
    ''' Visita to the INSERT.
    ''' </summary>
    Dim txtVisita As New TextBox()

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Private Sub frmAltaAgenda_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AltaAg is declared outside this class; it is 1 while this form is open and goes back to
        ' 0 in Closing.
        AltaAg = 1
        Me.Top = 0
        Me.Left = 0
        Call Cita()
    End Sub

    Private Sub frmAltaAgenda_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        AltaAg = 0
    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        Dim ocal As DateTime
        ocal = Calendario.SelectionStart
        If Not (VMedica.Checked Or VEnfermera.Checked Or VAnalisis.Checked) Then
            MsgBox("Debe seleccionar un tipo de visita", MsgBoxStyle.Exclamation, "Informacion del Sistema")
            Exit Sub
        End If
        'Si se da de alta una visita del mismo tipo y en la misma hora
        'Se da el caso del cambio del horario en verano y en invierno
        QueEs = MirarOtra()
        ' OK and QueEs always agree here, so the save stops only when the user answers No to the
        ' duplicate warning.
        If OK = False And QueEs = False Then
            Exit Sub
        End If
        Call Visita()
        'Meto nueva visita en la Agenda
        Dim SqlAgenda As String
        SqlAgenda = "insert into Agenda"
        ' Values go in column order: number, type, concept, date, time. Val gives 0 if txtVisita
        ' holds no number.
        SqlAgenda &= " values (" & Val(txtVisita.Text)
        ' These type texts must match the ones MirarOtra searches for.
        If VMedica.Checked = True Then SqlAgenda &= ",'Visita medica'"
        If VEnfermera.Checked = True Then SqlAgenda &= ",'Visita enfermeria'"
        If VAnalisis.Checked = True Then SqlAgenda &= ",'Analisis, Fondo de ojos, etc...'"
        If txtConcepto.Text = "" Then
            SqlAgenda &= ",'" & vbNullString & "'"
        Else
            ' Single quotes are doubled so the concept cannot close the SQL literal early.
            SqlAgenda &= ",'" & txtConcepto.Text.Replace("'", "''") & "'"
        End If
        ' The date is joined using DateTime's default, culture-dependent text.
        SqlAgenda &= ",'" & ocal & "'"
        SqlAgenda &= ",'" & Reloj.Text & "')"

        Dim Datos As New Datos()
        Datos.InsertarDatos(SqlAgenda)
        If Datos.Correcto Then
            'Grabado Correcto
            MsgBox("Datos almacenados", MsgBoxStyle.Information, "Informacion del Sistema")
            Call Limpiar()
            OK = False
            QueEs = False
            txtConcepto.Visible = False
            Label3.Visible = False
            ' Limpiar has just set the width to 456; this sets it to 464.
            Me.Width = 464
            Call Cita()
        End If
    End Sub

    Private Sub Visita()
        'Cojo la siguiente visita a la ultima en la Base de Datos
        Dim sqlvis As String
        sqlvis = "Select Max(IdVisita) From Agenda"
        CNuevaLinea.Linea(sqlvis, "Agenda", txtVisita)
    End Sub

    Private Sub Limpiar()
        VAnalisis.Checked = False
        VEnfermera.Checked = False
        VMedica.Checked = False
        txtConcepto.Text = ""
        Me.Width = 456
    End Sub

    Private Function MirarOtra() As Boolean
        Dim daOtra As OleDbDataAdapter
        Dim dsOtra As DataSet
        Dim dtOtra As DataTable
        Dim drOtra As DataRow
        Dim Mensaje As String
        Dim RespuestaMirar As Integer
        Dim SqlOtra As String
        Dim TipoVisita As String
        Dim OtraBool As Boolean
        Dim ocal As DateTime
        ocal = Calendario.SelectionStart
        ' If several boxes are checked, the last test wins, so VAnalisis takes priority.
        If VMedica.Checked Then TipoVisita = "Visita medica"
        If VEnfermera.Checked Then TipoVisita = "Visita enfermeria"
        If VAnalisis.Checked Then TipoVisita = "Analisis, Fondo de ojos, etc..."
        ' Only Fecha and Tipo are compared, not Hora. The date is written as #month/day/year#, so
        ' day 5 of month 3 gives #3/5/...#.
        SqlOtra = "Select Fecha, Hora, Tipo From Agenda Where Fecha=#" & ocal.Date.Month & "/" & ocal.Date.Day & "/" & ocal.Date.Year & "# and Tipo='" & TipoVisita & "'"

        daOtra = New OleDbDataAdapter(SqlOtra, Conexion)
        dsOtra = New DataSet()
        daOtra.Fill(dsOtra, "Agenda")
        dtOtra = dsOtra.Tables("Agenda")
        OtraBool = False
        ' Any returned row is enough to raise the warning; the number of rows does not matter.
        For Each drOtra In dtOtra.Rows
            OtraBool = True
            Mensaje = "Ya tiene una visita del mismo tipo y en la misma fecha introducida"
        Next
        If OtraBool = True Then
            Mensaje = Mensaje & vbCrLf & "¿Desea continuar?"
            RespuestaMirar = MsgBox(Mensaje, MsgBoxStyle.YesNo, "Informacion del Sistema")
            If RespuestaMirar = MsgBoxResult.Yes Then
                OK = True
                Return True
            Else
                OK = False
                Return False
            End If
        Else
            OK = True
            Return True
        End If
    End Function

    Private Sub VMedica_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMedica.CheckedChanged, VEnfermera.CheckedChanged, VAnalisis.CheckedChanged
        ' Only a box becoming checked opens the concept field and widens the form to 675.
        ' Unchecking a box leaves the form as it is.
        If sender.checked = True Then
            Label3.Visible = True
            txtConcepto.Visible = True
            txtConcepto.Text = ""
            Me.Width = 675
            txtConcepto.Focus()
        End If
    End Sub

    Private Sub Cita()
        Dim SqlCita As String
        SqlCita = "Select Concepto, Fecha, Hora From Agenda"
        ' This reloads every Agenda row into LisCita, so a newly saved visit appears.
        Call CLlenarDataGrid.LlenaDataGrid(SqlCita, "Agenda", LisCita)
    End Sub
End Class

' Fills a ComboBox or a ListBox, through two overloads that differ only in the target control,
' with the results of a query run on Conexion by an OleDb data adapter. Errors are shown in a
' message box and are not rethrown.
Imports System.Data.OleDb
Public Class CCargaCombos

    Public Shared Sub Cargar(ByVal Sql As String, ByVal Tabla As String, ByVal Combo As System.Windows.Forms.ComboBox)

        Try
        Dim Adaptador As System.Data.OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(Sql, Conexion)
        Dim Conjunto As System.Data.DataSet = New DataSet()
        Adaptador.Fill(Conjunto, Tabla)
        Dim TablaDatos As System.Data.DataTable = Conjunto.Tables(Tabla)

        ' Items are cleared only after Fill succeeds, so a failing query leaves the previous items
        ' in place.
        Combo.Items.Clear()
        For Each Fila As System.Data.DataRow In TablaDatos.Rows
            Dim Valor As Integer
            ' Every column of every row becomes its own item: a query returning 3 rows of 2
            ' columns adds 6 items, in row order.
            For Valor = 0 To TablaDatos.Columns.Count - 1
                Combo.Items.Add(Fila(Valor))
            Next 'Será el numero de columnas, y no el valor del campo.
        Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Informacion del Sistema")
        Finally

        End Try

     End Sub

    Public Shared Sub Cargar(ByVal Sql As String, ByVal Tabla As String, ByVal Lista As System.Windows.Forms.ListBox)
        Try
            Dim Adaptador As System.Data.OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(Sql, Conexion)
            Dim Conjunto As System.Data.DataSet = New DataSet()
            Adaptador.Fill(Conjunto, Tabla)
            Dim TablaDatos As System.Data.DataTable = Conjunto.Tables.Item(Tabla)

            ' As in the ComboBox overload, clearing follows Fill and each cell is added as a
            ' separate item.
            Lista.Items.Clear()
            For Each Fila As System.Data.DataRow In TablaDatos.Rows
                Dim Valor As Integer
                For Valor = 0 To TablaDatos.Columns.Count - 1
                    Lista.Items.Add(Fila(Valor))
                Next 'Será el numero de columnas, y no el valor del campo.
            Next

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Informacion del Sistema")
        Finally

        End Try
    End Sub
End Class

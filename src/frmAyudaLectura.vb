''' <summary>
''' Shows a fixed Spanish help text for the readings form, built once when the form loads. The text
''' covers three procedures: adding, modifying and deleting a reading. The Load handler writes every
''' line into txtAyuda by repeatedly appending to its current Text. Each line ends with CrLf, and a
''' tab separates each step number from its text.
''' </summary>
Public Class frmAyudaLectura
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    ''' <summary>
    ''' Runs the base Form constructor first, then InitializeComponent, which creates txtAyuda; the
    ''' Load handler relies on that control existing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Runs when the form is first loaded, before it is shown. The text is fixed, so opening the
    ''' help form always shows the same content.
    ''' </summary>
    Private Sub frmAyudaLectura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigns rather than appends, so any text the designer put in txtAyuda is replaced and
        ' the build starts from a known value.
        txtAyuda.Text = "Formulario Lecturas" & ControlChars.CrLf & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "Para completar óptimamente este formulario siga los siguientes pasos:" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "Alta Lectura :" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "1." & ControlChars.Tab & "Pulse sobre el botón Alta Lectura" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "2." & ControlChars.Tab & "Seleccione la fecha de la lectura" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "3." & ControlChars.Tab & "Elija un concepto: Desayuno, Almuerzo, Cena, Extra" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "4." & ControlChars.Tab & "Escriba la lectura obtenida en el cuadro de texto con la etiqueta Lectura" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "5." & ControlChars.Tab & "Escriba la dosis de insulina inyectada en cuadro de texto con la etiqueta Dosis Insulina" & ControlChars.CrLf
        ' Continuation of step 5 with no step number. It starts with spaces instead of a tab so it
        ' sits indented under the step. It tells the user to enter two doses given together in one
        ' field, separated by a slash, as in "8/13".
        txtAyuda.Text = txtAyuda.Text & "                      Si se inyecta difentes tipos de insulina de una sola vez, por ejemplo: rapida y lenta antes de cenar puede indicar sus dosis asi: 8/13" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "6." & ControlChars.Tab & "Pulse sobre Añadir a la rejilla" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "7." & ControlChars.Tab & "Si algún valor introducido esta equivocado seleccione la línea de la rejilla haciendo clic con el ratón y pulse sobre el botón Eliminar de la Rejilla. Vuelva a introducir los datos correctos" & ControlChars.CrLf
        ' A double CrLf leaves a blank line before the next heading, and the same pattern closes
        ' the modification section.
        txtAyuda.Text = txtAyuda.Text & "8." & ControlChars.Tab & "Puede introducir otro valor repitiendo de nuevo todo el proceso o pulsar sobre el botón Aceptar y los datos se almacenaran en la base de datos" & ControlChars.CrLf & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "Modificación Lectura :" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "1." & ControlChars.Tab & "Pulse sobre el botón Modificación Lectura" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "2." & ControlChars.Tab & "Seleccione la fecha de la lectura que quiere modificar" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "3." & ControlChars.Tab & "Pulse el botón Pulsar para cargar los registros de la fecha" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "4." & ControlChars.Tab & "Los registros se le mostraran en la rejilla" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "5." & ControlChars.Tab & "Haga clic con el ratón sobre la línea que quiere modificar. Los valores se trasladaran a los cuatros de texto: Concepto, Lectura y Dosis Insulina" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "6." & ControlChars.Tab & "Modifique los valores que desee de los cuadro de texto indicados" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "7." & ControlChars.Tab & "Pulse sobre el botón Aceptar nuevos valores" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "8." & ControlChars.Tab & "Los valores nuevos se trasladaran a la rejilla" & ControlChars.CrLf
        ' Unlike the other steps, step 9 uses literal spaces instead of a tab after its number, so
        ' its alignment may differ from the lines above.
        txtAyuda.Text = txtAyuda.Text & "9.                    Pulse sobre el botón Modificar y los cambios se guardaran en la base de datos" & ControlChars.CrLf & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "Eliminar Lectura :" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "1." & ControlChars.Tab & "Pulse sobre el botón Eliminar Lectura" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "2." & ControlChars.Tab & "Seleccione la fecha de la lectura que quiere eliminar" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "3." & ControlChars.Tab & "Pulse el botón Pulsar para cargar los registros de la fecha" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "4." & ControlChars.Tab & "Los registros se le mostraran en la rejilla" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "5." & ControlChars.Tab & "Haga clic con el ratón sobre la línea que quiere eliminar" & ControlChars.CrLf
        txtAyuda.Text = txtAyuda.Text & "6." & ControlChars.Tab & "Pulse sobre el botón Eliminar" & ControlChars.CrLf
        ' Last step of the deletion section; after this the help text is complete.
        txtAyuda.Text = txtAyuda.Text & "7." & ControlChars.Tab & "El registro se borrara de la base de datos" & ControlChars.CrLf

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAyudaLectura
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtAyuda As System.Windows.Forms.TextBox

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAyudaLectura))
        Me.txtAyuda = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtAyuda
        '
        Me.txtAyuda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAyuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAyuda.Location = New System.Drawing.Point(0, 0)
        Me.txtAyuda.Multiline = True
        Me.txtAyuda.Name = "txtAyuda"
        Me.txtAyuda.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAyuda.Size = New System.Drawing.Size(560, 429)
        Me.txtAyuda.TabIndex = 0
        Me.txtAyuda.Text = ""
        '
        'frmAyudaLectura
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 429)
        Me.Controls.Add(Me.txtAyuda)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAyudaLectura"
        Me.Text = "  Ayuda del formulario Lecturas"
        Me.ResumeLayout(False)

    End Sub

End Class

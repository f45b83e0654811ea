Imports System.data.oledb

Public Class frmAcerde

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	''' <summary>
	''' Places the window at the top-left corner of the screen, overriding the designer's start
	''' position.
	''' </summary>
	Private Sub frmAcerde_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Top = 0
		Me.Left = 0
    End Sub


End Class

' Shows a form of link labels that each open a web address through the shell, and keeps the shared
' Pagina value at 1 while the form is open and 0 after it closes. Each link handler first writes
' its address into the label's first link and then reads the address back from the clicked link.
' The address therefore always comes from the code, not from data set in the designer.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Partial Public Class frmPaginas
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Private Sub Programas_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Programas.LinkClicked
        ' The address is assigned on every click before it is read, so when the label holds a
        ' single link, e.Link is Links(0) and target receives this same text.
        Programas.Links(0).LinkData = "www.desarrollosoftware.example"
        Dim target As String = CStr(e.Link.LinkData)

        ' Text starting with www goes to Process.Start, which opens it with the system's default
        ' handler; any other value is only shown in a message box.
        If (Not (target = Nothing)) And target.StartsWith("www") Then
            System.Diagnostics.Process.Start(target)
        Else
            MessageBox.Show("Item clicked: " & target)
        End If
    End Sub

    Private Sub Creamos_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Creamos.LinkClicked
        ' Same pattern as Programas_LinkClicked, with its own address.
        Creamos.Links(0).LinkData = "www.estudiodiseno.example"
        Dim target As String = CStr(e.Link.LinkData)

        If (Not (target = Nothing)) And target.StartsWith("www") Then
            System.Diagnostics.Process.Start(target)
        Else
            MessageBox.Show("Item clicked: " & target)
        End If
    End Sub

    Private Sub ss_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ss.LinkClicked
        ' Same pattern as Programas_LinkClicked, with its own address.
        ss.Links(0).LinkData = "www.seg-social.es"
        Dim target As String = CStr(e.Link.LinkData)

        If (Not (target = Nothing)) And target.StartsWith("www") Then
            System.Diagnostics.Process.Start(target)
        Else
            MessageBox.Show("Item clicked: " & target)
        End If
    End Sub

    Private Sub Portal_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Portal.LinkClicked
        ' Same pattern as Programas_LinkClicked, with its own address.
        Portal.Links(0).LinkData = "www.portalprogramas.com"
        Dim target As String = CStr(e.Link.LinkData)

        If (Not (target = Nothing)) And target.StartsWith("www") Then
            System.Diagnostics.Process.Start(target)
        Else
            MessageBox.Show("Item clicked: " & target)
        End If
    End Sub

    Private Sub frmPaginas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form at the top-left corner of the screen and sets Pagina to 1, which Closing
        ' resets to 0.
        Me.Top = 0
        Me.Left = 0
        Pagina = 1
    End Sub

    Private Sub frmPaginas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Pagina = 0
    End Sub
End Class

' Setup dialog that loads NewSetup.htm from the application folder into oWeb on load. Next closes
' it with OK; the cancel handlers close it with Cancel.
Option Explicit On

Imports System
Imports System.Windows.Forms


Public Class dlbNewSetup

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Setting DialogResult is what ShowDialog returns to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlbNewSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The page must sit beside the executable, since BaseDirectory normally ends with a path
        ' separator.
        oWeb.Navigate(AppDomain.CurrentDomain.BaseDirectory & "NewSetup.htm")
    End Sub

End Class

''' <summary>
''' Takes a table name and passes it to frmDesign.AddTable. The dialog closes only when that call
''' returns True. A blank or rejected name turns the box pink and keeps the dialog open for another
''' try.
''' </summary>
Public Class dlgNewTable

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgNewTable_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Clearing the box on each Shown keeps a reused dialog from offering the previous name.
        txtTableName.Text = ""
        txtTableName.Focus()
    End Sub

    Private Sub butSaveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveData.Click
        txtTableName.BackColor = Color.White
        If txtTableName.Text.Trim.Length = 0 Then
            txtTableName.BackColor = Color.Pink
            Return
        End If
        If frmDesign.AddTable(txtTableName.Text) Then
            Me.Close()
        Else
            txtTableName.BackColor = Color.Pink
            txtTableName.Focus()
        End If
    End Sub
End Class

''' <summary>
''' Starts a new XML database from a dataset name and a first table name, and both must be
''' non-blank. It then replaces the shared oXMLDB, resets tSchemaType to None, names the dataset and
''' adds the first table through frmDesign.AddTable. The dialog closes whatever AddTable returns.
''' </summary>
Public Class dlgNewXMLDB

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgNewXMLDB_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtXMLName.Text = ""
        txtXMLName.Focus()
    End Sub

    Private Sub butSaveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveData.Click
        ' Both boxes are reset first, and the checks return at the first blank one. This means
        ' only one field, the name box before the table box, is ever marked pink.
        txtXMLName.BackColor = Color.White
        txtTableName.BackColor = Color.White
        If txtXMLName.Text.Trim.Length = 0 Then
            txtXMLName.BackColor = Color.Pink
            Return
        End If
        If txtTableName.Text.Trim.Length = 0 Then
            txtTableName.BackColor = Color.Pink
            Return
        End If

        ' The new database starts with no tables and no schema yet, whatever file was open before.
        oXMLDB = New xmlFile
        tSchemaType = XMLSchemaType.None
        oXMLDB.dsXMLDatabase.DataSetName = txtXMLName.Text
        Call frmDesign.AddTable(txtTableName.Text)
        Me.Close()
    End Sub

    Private Sub dlgNewXMLDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class

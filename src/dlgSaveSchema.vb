''' <summary>
''' Lets the user choose whether the current database's schema is kept inline or written out through
''' oXMLDB.SaveSchemaToXSD. The choice is recorded in the shared tSchemaType and in
''' oXMLDB.bIncludeSchema.
''' </summary>
Public Class dlgSaveSchema


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub butSaveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveData.Click

        If RBInline.Checked Then
            tSchemaType = EasyXMLEditorPro.XMLSchemaType.Inline
            oXMLDB.bIncludeSchema = True
        Else
            tSchemaType = EasyXMLEditorPro.XMLSchemaType.XSD
            ' The XSD branch writes the schema out right away and then clears bIncludeSchema,
            ' while the inline branch only sets the flag.
            oXMLDB.SaveSchemaToXSD()
            oXMLDB.bIncludeSchema = False
        End If
        Me.Close()
    End Sub

    Private Sub dlgSaveSchema_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each time the form loads, Inline is the preselected choice.
        RBInline.Checked = True
    End Sub
End Class

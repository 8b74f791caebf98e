Option Explicit On

Public Class frmDesign


    ''' <summary>
    ''' Shows the Current WinForm as a Design Mode form.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowDesignMode()

        Dim sOldMsg As String

        Me.Show()

        ' The same label serves as the saving message, so its text is kept here and restored after
        ' loading.
        sOldMsg = msgSavingChanges.Text
        msgSavingChanges.Text = "Loading Table.  Please Wait . . . ."
        msgSavingChanges.Visible = True
        ' The work runs on the UI thread, so DoEvents lets the message paint before the load
        ' blocks.
        Application.DoEvents()
        Call LoadTableList()
        Call LoadTableSchema()
        Me.Text = "XML Editor by contoso.example :: " & oXMLDB.dsXMLDatabase.DataSetName

        If dgTableList.Rows.Count = 0 Then
            lblTables.Text = "No XML Databases Found. Please OPEN or create a NEW XML Database."
            lblTables.ForeColor = Color.Firebrick
            lblColumns.Visible = False
            butNewTable.Enabled = False
            butRemoveTable.Enabled = False
            dgXMLData.Enabled = False
        Else
            dgTableList.Rows.Item(0).Selected = True
            lblColumns.Visible = True
            lblTables.ForeColor = Color.Navy
            lblTables.Text = dgTableList.Rows.Count & " XML Databases Found"
            lblFileName.Text = oXMLDB.sXMLFile
        End If
        msgSavingChanges.Visible = False
        msgSavingChanges.Text = sOldMsg

    End Sub

    Private Sub frmDesign_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        butSaveData.Enabled = False
        ' Mono makes the form's BindingContext on first use and then binds every grid again, which
        ' moves the table list's current cell; so it is made here, before any table is loaded.
        Me.BindingContext = New BindingContext
        Call SetupDataGrid()
    End Sub

    Private Sub frmDesign_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' butSaveData.Enabled is the unsaved-changes flag throughout this form.
        If butSaveData.Enabled Then
            If MsgBox("You have made changes to the XML Database.  Do you want to save?", MsgBoxStyle.Question + vbYesNo, "Save Changes?") = MsgBoxResult.Yes Then
                If ValidateForm() Then
                    Call SaveTable()
                Else
                    ' Cancelling keeps the form open with the edits intact.
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' The flag is cleared so that no later step asks about the same changes again.
        butSaveData.Enabled = False
        ' From here on, any runtime error skips to the next statement.
        On Error Resume Next
        ' Closing this form ends the application only when frmEdit is not visible, so switching to
        ' Edit Mode keeps the program running. Application.Exit raises FormClosing again, which
        ' must not call it once more.
        If Not frmEdit.Visible And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
            ' A DoEvents after Exit would take the quit message from the program's loop.
            Exit Sub
        End If
        msgSavingChanges.Visible = True
        Application.DoEvents()

    End Sub

    Private Sub butSaveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveData.Click
        If ValidateForm() Then Call SaveTable()
    End Sub


    Private Sub butNewTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNewTable.Click
        Call NewTable()
    End Sub


    Private Sub butRemoveTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRemoveTable.Click
        Call RemoveTable()
    End Sub

    Private Sub butAddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddRow.Click
        Call AddRow()
    End Sub

    Private Sub butRemoveRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRemoveRow.Click
        Call RemoveRow()
    End Sub


    Private Sub butRowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRowUp.Click
        Call RowUp()
    End Sub

    Private Sub butRowDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRowDown.Click
        Call RowDown()
    End Sub

    Private Sub dgXMLData_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgXMLData.CellEnter
        ' The blank new row has nothing to move or remove, and it is already where AddRow would
        ' go, so these buttons are disabled there.
        butRowDown.Enabled = dgXMLData.CurrentRow.Index <> dgXMLData.NewRowIndex
        butRowUp.Enabled = butRowDown.Enabled
        butRemoveRow.Enabled = butRowDown.Enabled
        butAddRow.Enabled = butRowDown.Enabled
    End Sub

    Private Sub dgXMLData_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgXMLData.CellValueChanged
        butSaveData.Enabled = True
    End Sub

    Private Sub dgTableList_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTableList.CurrentCellChanged
        ' Switching tables reloads the column grid and discards unsaved edits, so the user is
        ' asked first.
        If butSaveData.Enabled Then
            If MsgBox("You have made changes to this table's data.  Do you want to save them?", MsgBoxStyle.Critical + vbYesNo, "Save Changes?") = MsgBoxResult.Yes Then
                Call SaveTable()
            End If
        End If
        ' Mono raises this event before it selects the new current row, which LoadTableSchema reads.
        If Not dgTableList.CurrentRow Is Nothing Then dgTableList.ClearSelection() : dgTableList.CurrentRow.Selected = True
        Call LoadTableSchema()
    End Sub

    Private Sub dgXMLData_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgXMLData.RowValidating
        Dim i As Integer
        Dim sNewCol As String
        Try
            ' A row whose name is empty leaves the handler at once and skips every check below.
            If dgXMLData.CurrentRow.Cells(0).Value.ToString.Length = 0 Then
                Exit Sub
            End If
            If dgXMLData.CurrentRow.Cells(1).Value = "" Then
                MsgBox("Please select a Data Type.", MsgBoxStyle.Information, "Data Type Needed!")
                ' e.Cancel keeps focus on the row until it is fixed.
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try

        Try
            sNewCol = CStr(dgXMLData.CurrentRow.Cells(0).Value)
            Try
                ' The name is checked against every other real row, ignoring case, so "ID" and
                ' "id" clash. Count - 2 leaves out the blank new row.
                For i = 0 To dgXMLData.Rows.Count - 2
                    If i <> e.RowIndex Then
                        If sNewCol.ToUpper = UCase(dgXMLData.Rows(i).Cells(0).Value) Then
                            MsgBox("You already have a column named " & sNewCol & " in the table.  Please assign a different name.", MsgBoxStyle.Information, "Duplicate Entry Found!")
                            e.Cancel = True
                            dgXMLData.CurrentRow.Cells(0).Selected = True
                        End If
                    End If
                Next
            Catch ex1 As Exception
            End Try

        Catch ex As Exception

        End Try

        Try
            ' A row with no data type leaves the handler at once.
            If dgXMLData.CurrentRow.Cells(1).Value.ToString.Length = 0 Then
                Exit Sub
            End If
            If dgXMLData.CurrentRow.Cells(0).Value = "" Then
                MsgBox("Please Enter a Column Name.", MsgBoxStyle.Information, "Column Name Needed!")
                e.Cancel = True
                dgXMLData.CurrentRow.Cells(0).Selected = True
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Call SaveAs()
    End Sub

    Private Sub NewXMLFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewXMLFileToolStripMenuItem.Click

        If butSaveData.Enabled Then
            If MsgBox("Do you want to save your changes before creating a new XML Database File?", MsgBoxStyle.Question + vbYesNo, "Save Changes?") = MsgBoxResult.Yes Then
                If ValidateForm() Then
                    Call SaveTable()
                Else
                    Exit Sub
                End If
            End If
        End If
        ' The form is reset before the new-file dialog so that no table from the previous file
        ' remains.
        Call CloseRecord()
        dlgNewXMLDB.ShowDialog(Me)

        If dgXMLData.Enabled Then dgXMLData.Focus()

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If butSaveData.Enabled Then
            If MsgBox("Do you want to save your changes before opening a new XML Database File?", MsgBoxStyle.Question + vbYesNo, "Save Changes?") = MsgBoxResult.Yes Then
                If ValidateForm() Then
                    Call SaveTable()
                Else
                    Exit Sub
                End If
            End If
        End If
        Call CloseRecord()
        Call LoadXMLFile()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Call SaveTable()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        If butSaveData.Enabled Then
            If MsgBox("Do you want to save your changes before Exiting the program?", MsgBoxStyle.Question + vbYesNo, "Save Changes?") = MsgBoxResult.Yes Then
                If ValidateForm() Then
                    Call SaveTable()
                Else
                    Exit Sub
                End If
            End If
        End If
        ' The question has been answered, so FormClosing does not ask it again.
        butSaveData.Enabled = False
        Application.Exit()

    End Sub

    Private Sub mnuAddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddRow.Click
        Call AddRow()
    End Sub

    Private Sub mnuRemoveRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveRow.Click
        Call RemoveRow()
    End Sub

    Private Sub mnuAddTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddTable.Click
        Call NewTable()
    End Sub

    Private Sub mnuDeleteTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteTable.Click
        Call DeleteTable()
    End Sub

    Private Sub DesignModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesignModeToolStripMenuItem.Click

    End Sub

    Private Sub EditModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditModeToolStripMenuItem.Click
        If butSaveData.Enabled Then
            If MsgBox("You have made changes to the XML Database.  Do you want to save?", MsgBoxStyle.Question + vbYesNo, "Save Changes?") = MsgBoxResult.Yes Then
                If ValidateForm() Then
                    Call SaveTable()
                End If
            End If
        End If
        ' The flag is cleared first so that FormClosing does not ask a second time.
        butSaveData.Enabled = False
        ' frmEdit must be visible before Me.Close runs, because FormClosing ends the application
        ' when it is not.
        frmEdit.ShowEditMode()
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.Show(Me)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        Call CloseRecord()

    End Sub

    ''' <summary>
    ''' Closes the opened dataset and returns the form to a stand by mode.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CloseRecord()

        On Error Resume Next
        ' The grids are unbound before Rows.Clear, which throws on a data-bound DataGridView.
        ' Mono writes an open edit back when a grid is bound again, which it does on a
        ' DataMember of Nothing, or cleared; that would mark the closed table as changed.
        dgXMLData.DataSource = Nothing
        dgXMLData.DataMember = ""
        dgTableList.DataSource = Nothing
        dgTableList.DataMember = ""
        dgXMLData.CancelEdit()
        dgXMLData.Rows.Clear()
        dgTableList.Rows.Clear()
        ' dgXMLData.Enabled doubles as the "a file is open" flag. AddRow, RemoveRow, RowUp,
        ' RowDown, NewTable, DeleteTable and RemoveTable all return early when it is False.
        dgXMLData.Enabled = False
        butNewTable.Enabled = dgXMLData.Enabled
        butRemoveTable.Enabled = dgXMLData.Enabled
        butAddRow.Enabled = dgXMLData.Enabled
        butRemoveRow.Enabled = dgXMLData.Enabled
        butRowDown.Enabled = dgXMLData.Enabled
        butRowUp.Enabled = dgXMLData.Enabled
        butSaveData.Enabled = dgXMLData.Enabled
        ' An empty file name and bNewFile set to True send the next save through SaveAs.
        oXMLDB.sXMLFile = ""
        bNewFile = True
        lblTables.Text = "No XML Databases Found. Please OPEN or create a NEW XML Database."
        lblTables.ForeColor = Color.Firebrick
        lblColumns.Visible = False


    End Sub

    ''' <summary>
    ''' Prompts the user to save dataset to an XML Database file if the file is new.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveToXMLFile()

        ' bNewFile True means there is no file path yet, so the user is asked for one.
        If bNewFile Then
            SaveAs()
        Else
            ' As in SaveAs, a schema kept in NAME.xsd is written again, else the design is lost
            ' when the file is read back.
            If tSchemaType = XMLSchemaType.XSD Then oXMLDB.SaveSchemaToXSD()
            oXMLDB.Save()
            bNewFile = False
        End If

    End Sub

    ''' <summary>
    ''' Saves the dataset to an XML File, THEN changes the file name.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveAs()
        Dim dlgFile As New SaveFileDialog
        dlgFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dlgFile.Filter = "XML File (*.XML)|*.xml"
        ' The suggested name comes from the DataSet name; for example, "Inventory" gives
        ' "Inventory.xml".
        dlgFile.FileName = oXMLDB.dsXMLDatabase.DataSetName & ".xml"
        If dlgFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The chosen path is stored before any schema or data save runs. Cancelling the dialog
            ' leaves the path and bNewFile unchanged.
            oXMLDB.sXMLFile = dlgFile.FileName
            If tSchemaType = XMLSchemaType.None Then
                dlgSaveSchema.ShowDialog(Me)
            End If
            If tSchemaType = XMLSchemaType.XSD Then
                oXMLDB.SaveSchemaToXSD()
            End If
            oXMLDB.Save()
            bNewFile = False
        End If

    End Sub

    ''' <summary>
    ''' Adds a table the datagrid.
    ''' </summary>
    ''' <param name="sTableName">Name of the new table.</param>
    ''' <returns>True if table does not exist.  False if table exists.</returns>
    ''' <remarks></remarks>
    Public Function AddTable(ByVal sTableName As String) As Boolean
        Dim i As Integer
        ' Names are trimmed and compared ignoring case, so " orders " clashes with an existing
        ' "Orders". The function returns False on a clash.
        sTableName = sTableName.Trim
        For i = 0 To dgTableList.Rows.Count - 1
            If sTableName.ToUpper = dgTableList.Rows(i).Cells(0).Value.ToString.ToUpper Then
                MsgBox("You alread have a table named " & sTableName & "!", MsgBoxStyle.Information, "Table Already Exists!")
                Return False
            End If
        Next


        Dim row As New DataGridViewRow
        Dim col As New DataGridViewTextBoxCell
        col.Value = sTableName
        row.Cells.Add(col)
        ' The table exists only in this list until SaveTable adds it to the DataSet.
        dgTableList.Rows.Add(row)
        ' Setting CurrentCell raises dgTableList_CurrentCellChanged, which offers to save pending
        ' edits and reloads the column grid. The new table is not in the DataSet yet, so that grid
        ' comes up empty.
        dgTableList.CurrentCell = dgTableList.Item(0, dgTableList.Rows.Count - 1)
        dgTableList.CurrentRow.Selected = True

        lblColumns.Visible = True
        lblTables.ForeColor = Color.Navy
        lblTables.Text = (dgTableList.Rows.Count) & " Tables Found"
        Me.Text = "XML Editor by contoso.example :: " & oXMLDB.dsXMLDatabase.DataSetName
        butNewTable.Enabled = True
        butRemoveTable.Enabled = True
        lblFileName.Text = oXMLDB.sXMLFile
        dgXMLData.Enabled = True
        butRemoveRow.Enabled = True
        Return True
    End Function

    ''' <summary>
    ''' Sets up the datagrid when the form is loaded.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetupDataGrid()
        ' Other code relies on the column positions: 0 is the name column from the designer, 1 is
        ' this Data Type combo, and 2 is the hidden OriginalName column, which is also looked up
        ' by that name.
        Dim dgvcmbDataType As New DataGridViewComboBoxColumn
        With dgvcmbDataType
            .HeaderText = "Data Type"
            .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            ' Each item is a TypeCode name that equals the name of a System type.
            ' CreateUpdatedTable needs this to resolve "System." plus the item.
            .Items.Add((System.TypeCode.Boolean).ToString)
            .Items.Add((System.TypeCode.Byte).ToString)
            .Items.Add((System.TypeCode.Char).ToString)
            .Items.Add((System.TypeCode.DateTime).ToString)
            .Items.Add((System.TypeCode.Decimal).ToString)
            .Items.Add((System.TypeCode.Double).ToString)
            .Items.Add((System.TypeCode.Int16).ToString)
            .Items.Add((System.TypeCode.Int32).ToString)
            .Items.Add((System.TypeCode.Int64).ToString)
            .Items.Add((System.TypeCode.SByte).ToString)
            .Items.Add((System.TypeCode.Single).ToString)
            .Items.Add((System.TypeCode.String).ToString)
            .Items.Add((System.TypeCode.UInt16).ToString)
            .Items.Add((System.TypeCode.UInt32).ToString)
            .Items.Add((System.TypeCode.UInt64).ToString)
        End With
        ' The new-row placeholder is taken away while columns are added: Mono gives it no cell for
        ' a new column, and sizing the columns over it then fails.
        dgXMLData.AllowUserToAddRows = False
        dgXMLData.Columns.Add(dgvcmbDataType)
        dgXMLData.Columns(1).MinimumWidth = 100
        dgXMLData.AllowUserToResizeColumns = True
        dgXMLData.Columns(0).Width = 400
        Dim dgvOld As New DataGridViewTextBoxColumn
        dgvOld.Visible = False
        dgvOld.Width = 200
        dgvOld.Name = "OriginalName"
        dgvOld.HeaderText = "Orginal Name"
        dgXMLData.Columns.Add(dgvOld)
        dgXMLData.AllowUserToAddRows = True

        dgXMLData.Enabled = False
        butNewTable.Enabled = dgXMLData.Enabled
        butRemoveTable.Enabled = dgXMLData.Enabled
        butAddRow.Enabled = dgXMLData.Enabled
        butRemoveRow.Enabled = dgXMLData.Enabled
        butRowDown.Enabled = dgXMLData.Enabled
        butRowUp.Enabled = dgXMLData.Enabled
        butSaveData.Enabled = dgXMLData.Enabled
        bNewFile = True
        lblTables.Text = "Please OPEN or create a NEW XML Database."
        lblTables.ForeColor = Color.Firebrick
        lblColumns.Visible = False

    End Sub

    ''' <summary>
    ''' Known as the 1st procedure to call by the Design Mode when loading the form to the user.
    ''' This procedure loads the list of tables in the opened XML Database.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadTableList()
        Dim i As Integer

        Try

            dgTableList.Rows.Clear()
            For i = 0 To oXMLDB.dsXMLDatabase.Tables.Count - 1
                dgTableList.Rows.Add(New Object() {oXMLDB.dsXMLDatabase.Tables(i).TableName})
            Next
            ' Tables are listed alphabetically rather than in DataSet order.
            dgTableList.Sort(dgTableList.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            ' With no tables, row 0 does not exist. The exception lands in the empty Catch and the
            ' list stays empty. Row 0 is made current, which selects it: under Mono, Selected alone
            ' leaves the first added row current and selected too.
            dgTableList.CurrentCell = dgTableList.Rows.Item(0).Cells(0)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads the Column Info for the designated Table when selected by the User.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadTableSchema()

        Dim i As Integer
        Dim sTable As String
        Dim sDataType As String
        Dim sOldMsg As String

        sOldMsg = msgSavingChanges.Text
        msgSavingChanges.Text = "Loading Table.  Please Wait . . . ."
        msgSavingChanges.Visible = True
        Application.DoEvents()

        Try
            dgXMLData.Rows.Clear()
            ' SelectedRows(0) throws when no table is selected. The Catch then skips the load and
            ' leaves the column grid empty, while the controls below are still enabled.
            sTable = CStr(dgTableList.SelectedRows(0).Cells(0).Value)
            For i = 0 To oXMLDB.dsXMLDatabase.Tables(sTable).Columns.Count - 1
                sDataType = oXMLDB.dsXMLDatabase.Tables(sTable).Columns.Item(i).DataType.ToString
                ' "System.Int32" is shown as "Int32" so the text matches an item in the Data Type
                ' combo list built by SetupDataGrid.
                sDataType = sDataType.Replace("System.", "")
                ' The third value fills the hidden OriginalName column with the name as it was
                ' loaded. SaveTable compares it with the edited name to detect renames.
                dgXMLData.Rows.Add(New Object() {oXMLDB.dsXMLDatabase.Tables(sTable).Columns.Item(i).ColumnName, sDataType, oXMLDB.dsXMLDatabase.Tables(sTable).Columns.Item(i).ColumnName})
            Next
            ' Mono fills a row's cells only after it has begun editing the first one, so that edit
            ' is dropped; else it would write an empty name back.
            dgXMLData.CancelEdit()
            ' Filling the grid does not count as a change, so the Save button, which serves as the
            ' unsaved-changes flag, is reset here.
            butSaveData.Enabled = False
            lblColumns.Text = "Columns in " & sTable
            bNewFile = False

        Catch ex As Exception

        End Try
        msgSavingChanges.Visible = False
        msgSavingChanges.Text = sOldMsg
        dgXMLData.Enabled = True
        butNewTable.Enabled = True
        butRemoveTable.Enabled = True

        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Saves the opened XML Database and refreshes the table list selection.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteTable()
        Dim iRow As Integer
        If dgXMLData.Enabled = False Then Exit Sub
        msgSavingChanges.Visible = True
        Application.DoEvents()
        iRow = dgTableList.SelectedRows(0).Index
        dgTableList.Update()
        oXMLDB.Save()
        If dgTableList.Rows.Count = 0 Then
            lblTables.Text = "No Tables Found. Please create a new Table."
            lblTables.ForeColor = Color.Firebrick
        Else
            ' Selection moves to the row above and is clamped at the top: index 0 gives -1, which
            ' becomes 0.
            iRow -= 1
            If iRow < 0 Then iRow = 0
            dgTableList.Rows.Item(iRow).Selected = True
            lblTables.ForeColor = Color.Navy
            lblTables.Text = dgTableList.Rows.Count & " XML Databases Found"
            msgSavingChanges.Visible = False
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Check to make sure data values in Design Mode are correct.
    ''' </summary>
    ''' <returns>Always True.</returns>
    ''' <remarks></remarks>
    Public Function ValidateForm() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Creates a new table.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NewTable()
        If dgXMLData.Enabled = False Then Exit Sub
        If butSaveData.Enabled Then
            If MsgBox("You have made changes to the Design.  Do you want to save?", MsgBoxStyle.Question + vbYesNo, "Save Changes?") = MsgBoxResult.Yes Then
                If ValidateForm() Then
                    Call SaveTable()
                Else
                    Exit Sub
                End If
            End If
        End If
        dlgNewTable.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Saves the table when the save button is pressed.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveTable()
        Try
            Dim i As Integer
            Dim sTable As String
            Dim sOldTable As String

            msgSavingChanges.Visible = True
            Application.DoEvents()

            sTable = CStr(dgTableList.SelectedRows(0).Cells(0).Value)
            Try
                ' Tables(name) returns Nothing for an unknown name, so reading TableName throws
                ' and the Catch creates the table. This is where a table added only to the list
                ' first enters the DataSet.
                sOldTable = oXMLDB.dsXMLDatabase.Tables(sTable).TableName
            Catch ex As Exception
                oXMLDB.dsXMLDatabase.Tables.Add(sTable)
            End Try

            With oXMLDB.dsXMLDatabase.Tables(sTable)
                Try
                    For i = 0 To dgXMLData.Rows.Count - 2
                        ' Rows with a blank OriginalName were added during this session and have
                        ' no existing column to rename.
                        If Trim(dgXMLData.Rows(i).Cells("OriginalName").Value).Length > 0 Then
                            ' The live column is renamed before CreateUpdatedTable runs so that
                            ' ImportRow can match the renamed column and carry its data across.
                            ' The comparison ignores letter case, so only a change beyond case
                            ' counts as a rename.
                            If dgXMLData.Rows(i).Cells("OriginalName").Value.ToString.Trim.ToUpper <> dgXMLData.Rows(i).Cells(0).Value.ToString.Trim.ToUpper Then .Columns.Item(dgXMLData.Rows(i).Cells("OriginalName").Value).ColumnName = dgXMLData.Rows(i).Cells(0).Value.ToString.Trim
                        End If
                    Next
                Catch ex As Exception
                End Try
            End With

            Try
                Call CreateUpdatedTable(sTable)
            Catch ex As Exception
                ' A column with no data type or a repeated name stops the rebuild: nothing is
                ' written and the changes stay unsaved.
                msgSavingChanges.Visible = False
                MsgBox("The table could not be saved. " & ex.Message, MsgBoxStyle.Critical, "Save Failed!")
                Exit Sub
            End Try

        Catch ex As Exception
        End Try
        ' When the database has no schema kind yet, the schema dialog runs before the data is written.
        If tSchemaType = XMLSchemaType.None Then
            dlgSaveSchema.ShowDialog(Me)
        End If
        Call SaveToXMLFile()
        msgSavingChanges.Visible = False
        butSaveData.Enabled = False

    End Sub

    ''' <summary>
    ''' Creates a new Data Table containing the updated table schema for when the table changes to save back
    ''' to the new dataset.
    ''' </summary>
    ''' <param name="sTable"></param>
    ''' <remarks></remarks>
    Public Sub CreateUpdatedTable(ByVal sTable As String)
        Dim i As Integer
        Dim myRow As DataRow

        Dim oTable As New DataTable
        oTable.TableName = sTable
        ' Rows.Count - 2 leaves out the blank new row at the end. For example, 3 column rows plus
        ' the new row give Count 4 and indices 0 to 2. Grid order becomes column order, which is
        ' how Move Up and Move Down reach the file.
        For i = 0 To dgXMLData.Rows.Count - 2
            oTable.Columns.Add()
            oTable.Columns(i).ColumnName = CStr(dgXMLData.Rows(i).Cells(0).Value)
            ' Combo items are TypeCode names, so "Int32" becomes "System.Int32". Because
            ' throwOnError is False, a name that cannot be resolved gives Nothing instead of an
            ' exception. Because ignoreCase is True, "int32" also resolves.
            oTable.Columns(i).DataType = Type.GetType(CStr("System." & dgXMLData.Rows(i).Cells(1).Value), False, True)
        Next

        ' ImportRow copies values by column name. Columns that are kept or renamed keep their
        ' data, removed columns lose it, and new columns start as DBNull.
        For Each myRow In oXMLDB.dsXMLDatabase.Tables(sTable).Rows
            oTable.ImportRow(myRow)
        Next

        ' A DataSet holds only one table per name, so the old table is removed before the rebuilt
        ' one with the same name is added. Doing these two steps the other way round throws a
        ' DuplicateNameException.
        oXMLDB.dsXMLDatabase.Tables.Remove(sTable)

        oXMLDB.dsXMLDatabase.Tables.Add(oTable)


    End Sub

    ''' <summary>
    ''' Loads an XML file into Design Mode
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadXMLFile()

        Try
            With dlgOpenFile
                ' The list is cleared before the dialog, so it stays empty if no file loads.
                dgTableList.Rows.Clear()

                .Filter = "XML Files|*.xml"
                .Title = "Select your XML Database"

                ' Cancelling leaves the form closed, rather than loading the name the dialog kept.
                If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

                If .FileName <> "" Then
                    ' A failed load returns before the form is set up for the new file.
                    If Not oXMLDB.LoadXMLFile(.FileName) Then MsgBox("The file could not be opened as an XML Database.", MsgBoxStyle.Critical, "Unable to Open File!") : Exit Sub
                Else
                    Exit Sub
                End If

            End With

        Catch ex As Exception
            Exit Sub
        End Try

        Dim sOldMsg As String

        sOldMsg = msgSavingChanges.Text
        msgSavingChanges.Text = "Loading Table.  Please Wait . . . ."
        msgSavingChanges.Visible = True
        Application.DoEvents()
        Call LoadTableList()
        Call LoadTableSchema()
        Me.Text = "XML Editor by contoso.example :: " & oXMLDB.dsXMLDatabase.DataSetName
        lblFileName.Text = oXMLDB.sXMLFile
        If dgTableList.Rows.Count = 0 Then
            lblTables.Text = "No XML Databases Found. Please OPEN or create a NEW XML Database."
            lblTables.ForeColor = Color.Firebrick
            lblColumns.Visible = False
        Else
            dgTableList.Rows.Item(0).Selected = True
            lblColumns.Visible = True
            lblTables.ForeColor = Color.Navy
            lblTables.Text = dgTableList.Rows.Count & " Tables Found"
        End If
        msgSavingChanges.Visible = False
        msgSavingChanges.Text = sOldMsg
        dgXMLData.Enabled = True
        butNewTable.Enabled = True
        butRemoveTable.Enabled = True

    End Sub

    ''' <summary>
    ''' Adds a new row to the datagridview.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AddRow()

        If dgXMLData.Enabled = False Then Exit Sub
        ' Adding a row means putting the cursor in the name cell of the blank new row.
        ' BeginEdit(False) opens the editor without selecting any existing text.
        dgXMLData.CurrentCell = dgXMLData.Item(0, dgXMLData.NewRowIndex)
        dgXMLData.CurrentRow.Selected = False
        dgXMLData.BeginEdit(False)
        butSaveData.Enabled = True

    End Sub

    ''' <summary>
    ''' Removes the row from the datagridview.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RemoveRow()
        If dgXMLData.Enabled = False Then Exit Sub
        dgXMLData.CurrentRow.Selected = True
        dgXMLData.Rows.Remove(dgXMLData.CurrentRow)
        butSaveData.Enabled = True

    End Sub

    ''' <summary>
    ''' Moves the selected row to 1 position up.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RowUp()
        Dim RowAbove As DataGridViewRow

        If dgXMLData.Enabled = False Then Exit Sub
        ' The first row cannot move up, and the blank new row cannot move at all.
        If dgXMLData.CurrentRow.Index = 0 Then Exit Sub
        If dgXMLData.CurrentRow.Index = dgXMLData.NewRowIndex Then Exit Sub
        dgXMLData.CurrentRow.Selected = True
        ' The row above is taken out and put back after the current row. Removing it shifts the
        ' current row's index down by one. For example, with the current row at 3, row 2 is
        ' removed, the current row becomes 2, and the taken row is reinserted at 3.
        RowAbove = dgXMLData.Rows(dgXMLData.CurrentRow.Index - 1)
        dgXMLData.Rows.RemoveAt(dgXMLData.CurrentRow.Index - 1)
        dgXMLData.Rows.Insert(dgXMLData.CurrentRow.Index + 1, RowAbove)
        dgXMLData.CurrentRow.Selected = False
        dgXMLData.CurrentCell = dgXMLData.Item(0, dgXMLData.CurrentRow.Index)
        dgXMLData.Rows(dgXMLData.CurrentRow.Index).Selected = True
        butSaveData.Enabled = True

    End Sub

    ''' <summary>
    ''' Moves the selected row to 1 position down.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RowDown()
        Dim CurrRow As DataGridViewRow
        If dgXMLData.Enabled = False Then Exit Sub
        ' The last real row cannot move down: nothing can be inserted after the blank new row.
        If dgXMLData.CurrentRow.Index + 1 >= dgXMLData.NewRowIndex Then Exit Sub
        dgXMLData.CurrentRow.Selected = True
        CurrRow = dgXMLData.CurrentRow
        dgXMLData.Rows.RemoveAt(dgXMLData.CurrentRow.Index)
        dgXMLData.Rows.Insert(dgXMLData.CurrentRow.Index + 1, CurrRow)
        dgXMLData.CurrentRow.Selected = False
        dgXMLData.CurrentCell = dgXMLData.Item(0, dgXMLData.CurrentRow.Index + 1)
        butSaveData.Enabled = True

    End Sub

    ''' <summary>
    ''' Completely removes the selected table from the open XML Database.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RemoveTable()
        Dim sTable As String
        ' Under On Error Resume Next, each step runs even if an earlier one failed, up to the
        ' removal from the DataSet, which stops the rest when it fails.
        On Error Resume Next
        If dgXMLData.Enabled = False Then Exit Sub
        If MsgBox("Are you sure you want to permantenly delete " & dgTableList.CurrentRow.Cells(0).Value & " ?.", MsgBoxStyle.Critical + vbYesNo, "Confirm Table Removal!!") = MsgBoxResult.Yes Then
            sTable = CStr(dgTableList.SelectedRows(0).Cells(0).Value)
            ' The removal is written to the file, and to NAME.xsd where the schema is kept, at once
            ' rather than waiting for the Save button.
            oXMLDB.dsXMLDatabase.Tables.Remove(sTable)
            ' A table that a relation holds stays in the DataSet, so it stays in the file and the list.
            If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, "Table Not Removed!") : Exit Sub
            Call SaveToXMLFile()
            dgTableList.Rows.RemoveAt(dgTableList.SelectedRows(0).Index)
            Call LoadTableSchema()
        End If

    End Sub

    Private Sub MakeADonationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.contoso.example/Donate.asp")
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        System.Diagnostics.Process.Start("http://www.contoso.example/Donate.asp")
    End Sub

    Private Sub lnkPrivedor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPrivedor.LinkClicked
        System.Diagnostics.Process.Start("http://www.contoso.example")
    End Sub

    Private Sub VisitPRIVEDORToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitPRIVEDORToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.contoso.example")
    End Sub

    Private Sub GettingStartedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GettingStartedToolStripMenuItem.Click
        dlbNewSetup.ShowDialog(Me)

    End Sub
End Class

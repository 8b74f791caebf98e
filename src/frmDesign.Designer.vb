<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesign
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDesign))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.oMenuDesign = New System.Windows.Forms.MenuStrip
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewXMLFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddRow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRemoveRow = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAddTable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteTable = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DesignModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.VisitPRIVEDORToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.msgSavingChanges = New System.Windows.Forms.Label
        Me.dgXMLData = New System.Windows.Forms.DataGridView
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgTableList = New System.Windows.Forms.DataGridView
        Me.Table = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblColumns = New System.Windows.Forms.Label
        Me.lblTables = New System.Windows.Forms.Label
        Me.lblFileName = New System.Windows.Forms.Label
        Me.lnkPrivedor = New System.Windows.Forms.LinkLabel
        Me.butAddRow = New System.Windows.Forms.Button
        Me.butRowUp = New System.Windows.Forms.Button
        Me.butRowDown = New System.Windows.Forms.Button
        Me.butRemoveRow = New System.Windows.Forms.Button
        Me.butRemoveTable = New System.Windows.Forms.Button
        Me.butNewTable = New System.Windows.Forms.Button
        Me.butSaveData = New System.Windows.Forms.Button
        Me.GettingStartedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.oMenuDesign.SuspendLayout()
        CType(Me.dgXMLData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTableList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'oMenuDesign
        '
        Me.oMenuDesign.BackColor = System.Drawing.SystemColors.MenuBar
        Me.oMenuDesign.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.oMenuDesign.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oMenuDesign.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.oMenuDesign.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.InToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.oMenuDesign.Location = New System.Drawing.Point(0, 0)
        Me.oMenuDesign.Name = "oMenuDesign"
        Me.oMenuDesign.ShowItemToolTips = True
        Me.oMenuDesign.Size = New System.Drawing.Size(907, 28)
        Me.oMenuDesign.TabIndex = 15
        Me.oMenuDesign.Text = "MenuStrip1"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewXMLFileToolStripMenuItem, Me.OpenToolStripMenuItem, Me.CloseToolStripMenuItem, Me.ToolStripSeparator2, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.TestToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TestToolStripMenuItem.Image = CType(resources.GetObject("TestToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(56, 24)
        Me.TestToolStripMenuItem.Text = "File"
        '
        'NewXMLFileToolStripMenuItem
        '
        Me.NewXMLFileToolStripMenuItem.Image = CType(resources.GetObject("NewXMLFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewXMLFileToolStripMenuItem.Name = "NewXMLFileToolStripMenuItem"
        Me.NewXMLFileToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.NewXMLFileToolStripMenuItem.Text = "New XML File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.OpenToolStripMenuItem.Text = "Open XML File"
        Me.OpenToolStripMenuItem.ToolTipText = "Open A Photo Directory"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(My.Resources.Close, System.Drawing.Image)
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CloseToolStripMenuItem.Text = "Close XML File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(160, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveToolStripMenuItem.Text = "Save "
        Me.SaveToolStripMenuItem.ToolTipText = "Save Changes "
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Image = CType(resources.GetObject("SaveAsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As . . ."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(160, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        Me.ExitToolStripMenuItem.ToolTipText = "Close and Exit this program"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddRow, Me.mnuRemoveRow, Me.ToolStripSeparator1, Me.mnuAddTable, Me.mnuDeleteTable})
        Me.EditToolStripMenuItem.Image = CType(resources.GetObject("EditToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(61, 24)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'mnuAddRow
        '
        Me.mnuAddRow.Image = CType(resources.GetObject("mnuAddRow.Image"), System.Drawing.Image)
        Me.mnuAddRow.Name = "mnuAddRow"
        Me.mnuAddRow.Size = New System.Drawing.Size(168, 26)
        Me.mnuAddRow.Text = "Add A Row"
        Me.mnuAddRow.ToolTipText = "Create a New Photo XML Database"
        '
        'mnuRemoveRow
        '
        Me.mnuRemoveRow.Image = CType(resources.GetObject("mnuRemoveRow.Image"), System.Drawing.Image)
        Me.mnuRemoveRow.Name = "mnuRemoveRow"
        Me.mnuRemoveRow.Size = New System.Drawing.Size(168, 26)
        Me.mnuRemoveRow.Text = "Remove Row"
        Me.mnuRemoveRow.ToolTipText = "Delete this photo XML Database from the Directory"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(165, 6)
        '
        'mnuAddTable
        '
        Me.mnuAddTable.Image = CType(resources.GetObject("mnuAddTable.Image"), System.Drawing.Image)
        Me.mnuAddTable.Name = "mnuAddTable"
        Me.mnuAddTable.Size = New System.Drawing.Size(168, 26)
        Me.mnuAddTable.Text = "Add a Table"
        '
        'mnuDeleteTable
        '
        Me.mnuDeleteTable.Image = CType(resources.GetObject("mnuDeleteTable.Image"), System.Drawing.Image)
        Me.mnuDeleteTable.Name = "mnuDeleteTable"
        Me.mnuDeleteTable.Size = New System.Drawing.Size(168, 26)
        Me.mnuDeleteTable.Text = "Delete Table"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditModeToolStripMenuItem, Me.DesignModeToolStripMenuItem})
        Me.ViewToolStripMenuItem.Image = CType(My.Resources.ViewDocument, System.Drawing.Image)
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(68, 24)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'EditModeToolStripMenuItem
        '
        Me.EditModeToolStripMenuItem.Image = CType(My.Resources.NotepadRed, System.Drawing.Image)
        Me.EditModeToolStripMenuItem.Name = "EditModeToolStripMenuItem"
        Me.EditModeToolStripMenuItem.Size = New System.Drawing.Size(206, 26)
        Me.EditModeToolStripMenuItem.Text = "View and Edit Mode"
        '
        'DesignModeToolStripMenuItem
        '
        Me.DesignModeToolStripMenuItem.Image = CType(My.Resources.Settings, System.Drawing.Image)
        Me.DesignModeToolStripMenuItem.Name = "DesignModeToolStripMenuItem"
        Me.DesignModeToolStripMenuItem.Size = New System.Drawing.Size(206, 26)
        Me.DesignModeToolStripMenuItem.Text = "Design Mode"
        '
        'InToolStripMenuItem
        '
        Me.InToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ToolStripSeparator4, Me.VisitPRIVEDORToolStripMenuItem, Me.GettingStartedToolStripMenuItem})
        Me.InToolStripMenuItem.Image = CType(resources.GetObject("InToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InToolStripMenuItem.Name = "InToolStripMenuItem"
        Me.InToolStripMenuItem.Size = New System.Drawing.Size(65, 24)
        Me.InToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.AboutToolStripMenuItem.Text = "About"
        Me.AboutToolStripMenuItem.ToolTipText = "About Contoso Photo XML Database"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(176, 6)
        '
        'VisitPRIVEDORToolStripMenuItem
        '
        Me.VisitPRIVEDORToolStripMenuItem.Image = CType(My.Resources.Go, System.Drawing.Image)
        Me.VisitPRIVEDORToolStripMenuItem.Name = "VisitPRIVEDORToolStripMenuItem"
        Me.VisitPRIVEDORToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.VisitPRIVEDORToolStripMenuItem.Text = "Visit Contoso"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(My.Resources.Donate, System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(81, 24)
        Me.ToolStripMenuItem1.Text = "Buy Me"
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "*.xml"
        '
        'msgSavingChanges
        '
        Me.msgSavingChanges.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.msgSavingChanges.AutoSize = True
        Me.msgSavingChanges.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.msgSavingChanges.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.msgSavingChanges.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msgSavingChanges.ForeColor = System.Drawing.Color.Yellow
        Me.msgSavingChanges.Location = New System.Drawing.Point(272, 63)
        Me.msgSavingChanges.Name = "msgSavingChanges"
        Me.msgSavingChanges.Size = New System.Drawing.Size(383, 27)
        Me.msgSavingChanges.TabIndex = 43
        Me.msgSavingChanges.Text = "Saving to Database.  Please Wait . . . ."
        Me.msgSavingChanges.Visible = False
        '
        'dgXMLData
        '
        Me.dgXMLData.AllowDrop = True
        Me.dgXMLData.AllowUserToOrderColumns = True
        Me.dgXMLData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgXMLData.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgXMLData.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgXMLData.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.dgXMLData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightCoral
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgXMLData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgXMLData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgXMLData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnName})
        Me.dgXMLData.Cursor = System.Windows.Forms.Cursors.Arrow
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgXMLData.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgXMLData.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgXMLData.EnableHeadersVisualStyles = False
        Me.dgXMLData.Location = New System.Drawing.Point(272, 62)
        Me.dgXMLData.MultiSelect = False
        Me.dgXMLData.Name = "dgXMLData"
        Me.dgXMLData.RowHeadersWidth = 25
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgXMLData.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgXMLData.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.dgXMLData.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgXMLData.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgXMLData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgXMLData.Size = New System.Drawing.Size(501, 366)
        Me.dgXMLData.TabIndex = 44
        '
        'ColumnName
        '
        Me.ColumnName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnName.DividerWidth = 1
        Me.ColumnName.HeaderText = "Column"
        Me.ColumnName.MinimumWidth = 175
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.Width = 175
        '
        'dgTableList
        '
        Me.dgTableList.AllowUserToAddRows = False
        Me.dgTableList.AllowUserToDeleteRows = False
        Me.dgTableList.AllowUserToOrderColumns = True
        Me.dgTableList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgTableList.BackgroundColor = System.Drawing.Color.Beige
        Me.dgTableList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgTableList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightCoral
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTableList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgTableList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTableList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Table})
        Me.dgTableList.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTableList.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgTableList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgTableList.EnableHeadersVisualStyles = False
        Me.dgTableList.Location = New System.Drawing.Point(15, 62)
        Me.dgTableList.MultiSelect = False
        Me.dgTableList.Name = "dgTableList"
        Me.dgTableList.ReadOnly = True
        Me.dgTableList.RowHeadersVisible = False
        Me.dgTableList.RowHeadersWidth = 5
        Me.dgTableList.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.dgTableList.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgTableList.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTableList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTableList.Size = New System.Drawing.Size(120, 366)
        Me.dgTableList.TabIndex = 45
        '
        'Table
        '
        Me.Table.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(1)
        Me.Table.DefaultCellStyle = DataGridViewCellStyle6
        Me.Table.HeaderText = "Table"
        Me.Table.Name = "Table"
        Me.Table.ReadOnly = True
        Me.Table.ToolTipText = "Click Here to Sort Columns"
        '
        'lblColumns
        '
        Me.lblColumns.AutoSize = True
        Me.lblColumns.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumns.ForeColor = System.Drawing.Color.Navy
        Me.lblColumns.Location = New System.Drawing.Point(269, 42)
        Me.lblColumns.Name = "lblColumns"
        Me.lblColumns.Size = New System.Drawing.Size(124, 17)
        Me.lblColumns.TabIndex = 51
        Me.lblColumns.Text = "Columns Found "
        '
        'lblTables
        '
        Me.lblTables.AutoSize = True
        Me.lblTables.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTables.ForeColor = System.Drawing.Color.Navy
        Me.lblTables.Location = New System.Drawing.Point(12, 42)
        Me.lblTables.Name = "lblTables"
        Me.lblTables.Size = New System.Drawing.Size(57, 17)
        Me.lblTables.TabIndex = 54
        Me.lblTables.Text = "Tables"
        '
        'lblFileName
        '
        Me.lblFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFileName.Location = New System.Drawing.Point(269, 431)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(504, 25)
        Me.lblFileName.TabIndex = 56
        '
        'lnkPrivedor
        '
        Me.lnkPrivedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkPrivedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPrivedor.Location = New System.Drawing.Point(17, 431)
        Me.lnkPrivedor.Name = "lnkPrivedor"
        Me.lnkPrivedor.Size = New System.Drawing.Size(118, 20)
        Me.lnkPrivedor.TabIndex = 57
        Me.lnkPrivedor.TabStop = True
        Me.lnkPrivedor.Text = "www.contoso.example"
        '
        'butAddRow
        '
        Me.butAddRow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddRow.Image = CType(resources.GetObject("butAddRow.Image"), System.Drawing.Image)
        Me.butAddRow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butAddRow.Location = New System.Drawing.Point(779, 62)
        Me.butAddRow.Name = "butAddRow"
        Me.butAddRow.Size = New System.Drawing.Size(122, 32)
        Me.butAddRow.TabIndex = 50
        Me.butAddRow.Text = "Add Row"
        Me.butAddRow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butAddRow.UseVisualStyleBackColor = True
        '
        'butRowUp
        '
        Me.butRowUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butRowUp.Image = CType(resources.GetObject("butRowUp.Image"), System.Drawing.Image)
        Me.butRowUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butRowUp.Location = New System.Drawing.Point(779, 196)
        Me.butRowUp.Name = "butRowUp"
        Me.butRowUp.Size = New System.Drawing.Size(122, 32)
        Me.butRowUp.TabIndex = 49
        Me.butRowUp.Text = "Move Up"
        Me.butRowUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butRowUp.UseVisualStyleBackColor = True
        '
        'butRowDown
        '
        Me.butRowDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butRowDown.Image = CType(resources.GetObject("butRowDown.Image"), System.Drawing.Image)
        Me.butRowDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butRowDown.Location = New System.Drawing.Point(779, 234)
        Me.butRowDown.Name = "butRowDown"
        Me.butRowDown.Size = New System.Drawing.Size(122, 32)
        Me.butRowDown.TabIndex = 48
        Me.butRowDown.Text = "Move Down"
        Me.butRowDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butRowDown.UseVisualStyleBackColor = True
        '
        'butRemoveRow
        '
        Me.butRemoveRow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butRemoveRow.Image = CType(resources.GetObject("butRemoveRow.Image"), System.Drawing.Image)
        Me.butRemoveRow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butRemoveRow.Location = New System.Drawing.Point(779, 100)
        Me.butRemoveRow.Name = "butRemoveRow"
        Me.butRemoveRow.Size = New System.Drawing.Size(122, 32)
        Me.butRemoveRow.TabIndex = 47
        Me.butRemoveRow.Text = "Remove Row"
        Me.butRemoveRow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butRemoveRow.UseVisualStyleBackColor = True
        '
        'butRemoveTable
        '
        Me.butRemoveTable.Enabled = False
        Me.butRemoveTable.Image = CType(resources.GetObject("butRemoveTable.Image"), System.Drawing.Image)
        Me.butRemoveTable.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butRemoveTable.Location = New System.Drawing.Point(141, 99)
        Me.butRemoveTable.Name = "butRemoveTable"
        Me.butRemoveTable.Size = New System.Drawing.Size(113, 32)
        Me.butRemoveTable.TabIndex = 46
        Me.butRemoveTable.Text = "Remove"
        Me.butRemoveTable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butRemoveTable.UseVisualStyleBackColor = True
        '
        'butNewTable
        '
        Me.butNewTable.Enabled = False
        Me.butNewTable.Image = CType(resources.GetObject("butNewTable.Image"), System.Drawing.Image)
        Me.butNewTable.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butNewTable.Location = New System.Drawing.Point(141, 62)
        Me.butNewTable.Name = "butNewTable"
        Me.butNewTable.Size = New System.Drawing.Size(113, 32)
        Me.butNewTable.TabIndex = 42
        Me.butNewTable.Text = "Add New"
        Me.butNewTable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butNewTable.UseVisualStyleBackColor = True
        '
        'butSaveData
        '
        Me.butSaveData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSaveData.Enabled = False
        Me.butSaveData.Image = CType(resources.GetObject("butSaveData.Image"), System.Drawing.Image)
        Me.butSaveData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butSaveData.Location = New System.Drawing.Point(779, 138)
        Me.butSaveData.Name = "butSaveData"
        Me.butSaveData.Size = New System.Drawing.Size(122, 32)
        Me.butSaveData.TabIndex = 39
        Me.butSaveData.Text = "Save"
        Me.butSaveData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butSaveData.UseVisualStyleBackColor = True
        '
        'GettingStartedToolStripMenuItem
        '
        Me.GettingStartedToolStripMenuItem.Image = CType(My.Resources.Check, System.Drawing.Image)
        Me.GettingStartedToolStripMenuItem.Name = "GettingStartedToolStripMenuItem"
        Me.GettingStartedToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.GettingStartedToolStripMenuItem.Text = "Getting Started"
        '
        'frmDesign
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(907, 473)
        Me.Controls.Add(Me.lnkPrivedor)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.msgSavingChanges)
        Me.Controls.Add(Me.lblTables)
        Me.Controls.Add(Me.lblColumns)
        Me.Controls.Add(Me.butAddRow)
        Me.Controls.Add(Me.butRowUp)
        Me.Controls.Add(Me.butRowDown)
        Me.Controls.Add(Me.butRemoveRow)
        Me.Controls.Add(Me.butRemoveTable)
        Me.Controls.Add(Me.dgTableList)
        Me.Controls.Add(Me.butNewTable)
        Me.Controls.Add(Me.butSaveData)
        Me.Controls.Add(Me.oMenuDesign)
        Me.Controls.Add(Me.dgXMLData)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.oMenuDesign
        Me.Name = "frmDesign"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XML Database Editor"
        Me.oMenuDesign.ResumeLayout(False)
        Me.oMenuDesign.PerformLayout()
        CType(Me.dgXMLData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTableList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents oMenuDesign As System.Windows.Forms.MenuStrip
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoveRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msgSavingChanges As System.Windows.Forms.Label
    Private WithEvents dgXMLData As System.Windows.Forms.DataGridView
    Private WithEvents dgTableList As System.Windows.Forms.DataGridView
    Friend WithEvents NewXMLFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDeleteTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butRemoveRow As System.Windows.Forms.Button
    Friend WithEvents butSaveData As System.Windows.Forms.Button
    Friend WithEvents butNewTable As System.Windows.Forms.Button
    Friend WithEvents butRemoveTable As System.Windows.Forms.Button
    Friend WithEvents butAddRow As System.Windows.Forms.Button
    Friend WithEvents Table As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesignModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents lblColumns As System.Windows.Forms.Label
    Friend WithEvents butRowDown As System.Windows.Forms.Button
    Friend WithEvents butRowUp As System.Windows.Forms.Button
    Private WithEvents lblTables As System.Windows.Forms.Label
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lnkPrivedor As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VisitPRIVEDORToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GettingStartedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

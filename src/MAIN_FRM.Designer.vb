<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MAIN_FRM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAIN_FRM))
        Me.Select_Files_Button = New System.Windows.Forms.Button()
        Me.Save_Combined_Button = New System.Windows.Forms.Button()
        Me.TextFileList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.lpc_link = New System.Windows.Forms.LinkLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.status_label = New System.Windows.Forms.Label()
        Me.Move_Item_Up = New System.Windows.Forms.Button()
        Me.Move_Item_Down = New System.Windows.Forms.Button()
        Me.about_link = New System.Windows.Forms.LinkLabel()
        Me.ListMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenFileInNotepadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Clear_List = New System.Windows.Forms.LinkLabel()
        Me.space_between_files = New System.Windows.Forms.CheckBox()
        Me.original_filename_beginnings = New System.Windows.Forms.CheckBox()
        Me.ListMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Select_Files_Button
        '
        Me.Select_Files_Button.AccessibleDescription = "FILE(S) SELECTION"
        Me.Select_Files_Button.AccessibleName = "Select Text File(s) To Join"
        Me.Select_Files_Button.Font = New System.Drawing.Font("Gadugi", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Select_Files_Button.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Select_Files_Button.Image = Global.Text_File_Joiner.My.Resources.Resources.Document_Cpy_Add_16x16_72
        Me.Select_Files_Button.Location = New System.Drawing.Point(15, 37)
        Me.Select_Files_Button.Name = "Select_Files_Button"
        Me.Select_Files_Button.Size = New System.Drawing.Size(217, 41)
        Me.Select_Files_Button.TabIndex = 0
        Me.Select_Files_Button.Text = "Select File(s)              "
        Me.Select_Files_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Select_Files_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Select_Files_Button.UseVisualStyleBackColor = True
        '
        'Save_Combined_Button
        '
        Me.Save_Combined_Button.AccessibleDescription = "COMBINED TEXT FILE MANIPULATION"
        Me.Save_Combined_Button.AccessibleName = "Save Combined Text File"
        Me.Save_Combined_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_Combined_Button.Enabled = False
        Me.Save_Combined_Button.Font = New System.Drawing.Font("Gadugi", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Combined_Button.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Save_Combined_Button.Image = Global.Text_File_Joiner.My.Resources.Resources.Document_Cpy_Save_16x16_72
        Me.Save_Combined_Button.Location = New System.Drawing.Point(443, 37)
        Me.Save_Combined_Button.Name = "Save_Combined_Button"
        Me.Save_Combined_Button.Size = New System.Drawing.Size(217, 41)
        Me.Save_Combined_Button.TabIndex = 5
        Me.Save_Combined_Button.Text = "Save Joined Files       "
        Me.Save_Combined_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_Combined_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Save_Combined_Button.UseVisualStyleBackColor = True
        '
        'TextFileList
        '
        Me.TextFileList.AccessibleDescription = "TextFileList Boxes"
        Me.TextFileList.AccessibleName = "Text File List"
        Me.TextFileList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextFileList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.TextFileList.Enabled = False
        Me.TextFileList.HideSelection = False
        Me.TextFileList.Location = New System.Drawing.Point(12, 97)
        Me.TextFileList.Name = "TextFileList"
        Me.TextFileList.Size = New System.Drawing.Size(647, 220)
        Me.TextFileList.TabIndex = 1
        Me.TextFileList.UseCompatibleStateImageBehavior = False
        Me.TextFileList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Text File List"
        Me.ColumnHeader1.Width = 556
        '
        'lpc_link
        '
        Me.lpc_link.AccessibleDescription = "OPTIONS"
        Me.lpc_link.AccessibleName = "Options"
        Me.lpc_link.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.lpc_link.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lpc_link.AutoSize = True
        Me.lpc_link.Location = New System.Drawing.Point(539, 9)
        Me.lpc_link.Name = "lpc_link"
        Me.lpc_link.Size = New System.Drawing.Size(80, 13)
        Me.lpc_link.TabIndex = 6
        Me.lpc_link.TabStop = True
        Me.lpc_link.Text = "OPTIONS  ( : ) "
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "txt"
        Me.OpenFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        Me.OpenFileDialog1.Multiselect = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "JOINEDFILES.txt"
        Me.SaveFileDialog1.Filter = "Text File (*.txt)|*.txt"
        '
        'status_label
        '
        Me.status_label.AccessibleDescription = "CURRENT TEXT FILES TO JOIN INFO LABEL"
        Me.status_label.AccessibleName = "Text Files Selected"
        Me.status_label.AccessibleRole = System.Windows.Forms.AccessibleRole.Indicator
        Me.status_label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.status_label.AutoEllipsis = True
        Me.status_label.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.status_label.Location = New System.Drawing.Point(12, 81)
        Me.status_label.Name = "status_label"
        Me.status_label.Size = New System.Drawing.Size(552, 13)
        Me.status_label.TabIndex = 2
        Me.status_label.Text = "No Text Files To Join"
        '
        'Move_Item_Up
        '
        Me.Move_Item_Up.AccessibleDescription = "MOVE ITEM UP BUTTON"
        Me.Move_Item_Up.AccessibleName = "Move Selected Item Up"
        Me.Move_Item_Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Move_Item_Up.Enabled = False
        Me.Move_Item_Up.Image = Global.Text_File_Joiner.My.Resources.Resources.Turn_Up_12x12_32
        Me.Move_Item_Up.Location = New System.Drawing.Point(81, 321)
        Me.Move_Item_Up.Name = "Move_Item_Up"
        Me.Move_Item_Up.Size = New System.Drawing.Size(32, 23)
        Me.Move_Item_Up.TabIndex = 3
        Me.Move_Item_Up.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Move_Item_Up.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Move_Item_Up.UseVisualStyleBackColor = True
        '
        'Move_Item_Down
        '
        Me.Move_Item_Down.AccessibleDescription = "MOVE ITEM DOWN BUTTON"
        Me.Move_Item_Down.AccessibleName = "Move Selected Item Down"
        Me.Move_Item_Down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Move_Item_Down.Enabled = False
        Me.Move_Item_Down.Image = Global.Text_File_Joiner.My.Resources.Resources.Turn_Down_12x12_32
        Me.Move_Item_Down.Location = New System.Drawing.Point(119, 321)
        Me.Move_Item_Down.Name = "Move_Item_Down"
        Me.Move_Item_Down.Size = New System.Drawing.Size(32, 23)
        Me.Move_Item_Down.TabIndex = 4
        Me.Move_Item_Down.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Move_Item_Down.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Move_Item_Down.UseVisualStyleBackColor = True
        '
        'about_link
        '
        Me.about_link.AccessibleDescription = "Sample Software Studio"
        Me.about_link.AccessibleName = "About"
        Me.about_link.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.about_link.AutoSize = True
        Me.about_link.Location = New System.Drawing.Point(625, 9)
        Me.about_link.Name = "about_link"
        Me.about_link.Size = New System.Drawing.Size(35, 13)
        Me.about_link.TabIndex = 8
        Me.about_link.TabStop = True
        Me.about_link.Text = "ABOUT"
        '
        'ListMenu
        '
        Me.ListMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFileInNotepadToolStripMenuItem, Me.OpenFileLocationToolStripMenuItem, Me.ToolStripSeparator1, Me.RemoveItemToolStripMenuItem})
        Me.ListMenu.Name = "ListMenu"
        Me.ListMenu.ShowImageMargin = False
        Me.ListMenu.Size = New System.Drawing.Size(162, 76)
        '
        'OpenFileInNotepadToolStripMenuItem
        '
        Me.OpenFileInNotepadToolStripMenuItem.Name = "OpenFileInNotepadToolStripMenuItem"
        Me.OpenFileInNotepadToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OpenFileInNotepadToolStripMenuItem.Text = "Open File In Notepad"
        '
        'OpenFileLocationToolStripMenuItem
        '
        Me.OpenFileLocationToolStripMenuItem.Name = "OpenFileLocationToolStripMenuItem"
        Me.OpenFileLocationToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OpenFileLocationToolStripMenuItem.Text = "Open File Location"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(158, 6)
        '
        'RemoveItemToolStripMenuItem
        '
        Me.RemoveItemToolStripMenuItem.Name = "RemoveItemToolStripMenuItem"
        Me.RemoveItemToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.RemoveItemToolStripMenuItem.Text = "Remove Item(s)"
        '
        'Clear_List
        '
        Me.Clear_List.AccessibleDescription = "SPECIAL TEXT FILE LIST COMMANDS"
        Me.Clear_List.AccessibleName = "Select A New Set Of Text Files To Text File(s)"
        Me.Clear_List.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Clear_List.AutoSize = True
        Me.Clear_List.Enabled = False
        Me.Clear_List.Location = New System.Drawing.Point(12, 326)
        Me.Clear_List.Name = "Clear_List"
        Me.Clear_List.Size = New System.Drawing.Size(50, 13)
        Me.Clear_List.TabIndex = 5
        Me.Clear_List.TabStop = True
        Me.Clear_List.Text = "Clear List"
        '
        'space_between_files
        '
        Me.space_between_files.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.space_between_files.AutoSize = True
        Me.space_between_files.Location = New System.Drawing.Point(238, 38)
        Me.space_between_files.Name = "space_between_files"
        Me.space_between_files.Size = New System.Drawing.Size(192, 17)
        Me.space_between_files.TabIndex = 9
        Me.space_between_files.Text = "Include Space Between File Text"
        Me.space_between_files.UseVisualStyleBackColor = True
        '
        'original_filename_beginnings
        '
        Me.original_filename_beginnings.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.original_filename_beginnings.AutoSize = True
        Me.original_filename_beginnings.Location = New System.Drawing.Point(238, 61)
        Me.original_filename_beginnings.Name = "original_filename_beginnings"
        Me.original_filename_beginnings.Size = New System.Drawing.Size(194, 17)
        Me.original_filename_beginnings.TabIndex = 10
        Me.original_filename_beginnings.Text = "Include Original File Name Headers"
        Me.original_filename_beginnings.UseVisualStyleBackColor = True
        '
        'MAIN_FRM
        '
        Me.AccessibleDescription = "Text_File_Joiner"
        Me.AccessibleName = "Text File Joiner"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 365)
        Me.Controls.Add(Me.Clear_List)
        Me.Controls.Add(Me.Move_Item_Down)
        Me.Controls.Add(Me.original_filename_beginnings)
        Me.Controls.Add(Me.Move_Item_Up)
        Me.Controls.Add(Me.space_between_files)
        Me.Controls.Add(Me.about_link)
        Me.Controls.Add(Me.status_label)
        Me.Controls.Add(Me.TextFileList)
        Me.Controls.Add(Me.lpc_link)
        Me.Controls.Add(Me.Select_Files_Button)
        Me.Controls.Add(Me.Save_Combined_Button)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(687, 392)
        Me.Name = "MAIN_FRM"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Text File Joiner"
        Me.ListMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Select_Files_Button As System.Windows.Forms.Button
    Friend WithEvents Save_Combined_Button As System.Windows.Forms.Button
    Friend WithEvents TextFileList As System.Windows.Forms.ListView
    Friend WithEvents lpc_link As System.Windows.Forms.LinkLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents status_label As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Move_Item_Up As System.Windows.Forms.Button
    Friend WithEvents Move_Item_Down As System.Windows.Forms.Button
    Friend WithEvents about_link As System.Windows.Forms.LinkLabel
    Friend WithEvents ListMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenFileInNotepadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Clear_List As System.Windows.Forms.LinkLabel
    Friend WithEvents space_between_files As System.Windows.Forms.CheckBox
    Friend WithEvents original_filename_beginnings As System.Windows.Forms.CheckBox

End Class

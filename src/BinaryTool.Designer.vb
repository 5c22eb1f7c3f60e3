<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BinaryTool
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
        Me.DataOut = New System.Windows.Forms.TextBox()
        Me.Line = New System.Windows.Forms.TextBox()
        Me.FileName = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadIPLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveIPLFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportWPLToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WPLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XBOX360ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WPLToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PLAYSTATION3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WPLToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PCWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WPLToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XBOX360ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WPLToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PLAYSTATION3ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WPLToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WPLToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WPLToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PLAYSTATION3ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WPLToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromIDEObjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromIDEInteriorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromVehiclesdatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadedIPLFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MassFromWPLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadDictionaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDictionaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MakeUniqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPLToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChooseGTAPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetGTAFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetIDEFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetWPLFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetDBFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReloadHashTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseTextFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetEditorFontsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrowseFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDir = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataIn = New System.Windows.Forms.RichTextBox()
        Me.Lines = New System.Windows.Forms.RichTextBox()
        Me.CheckBox = New System.Windows.Forms.CheckBox()
        Me.DataHead = New System.Windows.Forms.Label()
        Me.Space = New System.Windows.Forms.TextBox()
        Me.HashBtn = New System.Windows.Forms.Button()
        Me.SaveWPL = New System.Windows.Forms.SaveFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataOut
        '
        Me.DataOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataOut.BackColor = System.Drawing.Color.White
        Me.DataOut.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataOut.ForeColor = System.Drawing.Color.Black
        Me.DataOut.Location = New System.Drawing.Point(601, 37)
        Me.DataOut.MaxLength = 200000000
        Me.DataOut.Multiline = True
        Me.DataOut.Name = "DataOut"
        Me.DataOut.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DataOut.Size = New System.Drawing.Size(219, 330)
        Me.DataOut.TabIndex = 3
        Me.DataOut.WordWrap = False
        '
        'Line
        '
        Me.Line.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Line.Location = New System.Drawing.Point(52, 374)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(53, 22)
        Me.Line.TabIndex = 7
        Me.Line.Text = "-1"
        '
        'FileName
        '
        Me.FileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileName.BackColor = System.Drawing.Color.White
        Me.FileName.ForeColor = System.Drawing.Color.Black
        Me.FileName.FormattingEnabled = True
        Me.FileName.Location = New System.Drawing.Point(111, 374)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(483, 24)
        Me.FileName.TabIndex = 8
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReloadToolStripMenuItem, Me.ScanToolStripMenuItem, Me.IPLToolStripMenuItem2, Me.ChooseGTAPathToolStripMenuItem, Me.ToolStripMenuItem10})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(832, 28)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadIPLToolStripMenuItem, Me.SaveIPLFile, Me.ExportWPLToolStripMenuItem1, Me.ImportToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.ConvertToolStripMenuItem})
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(44, 24)
        Me.ReloadToolStripMenuItem.Text = "File"
        '
        'LoadIPLToolStripMenuItem
        '
        Me.LoadIPLToolStripMenuItem.Name = "LoadIPLToolStripMenuItem"
        Me.LoadIPLToolStripMenuItem.Size = New System.Drawing.Size(134, 24)
        Me.LoadIPLToolStripMenuItem.Text = "Load IPL"
        '
        'SaveIPLFile
        '
        Me.SaveIPLFile.Enabled = False
        Me.SaveIPLFile.Name = "SaveIPLFile"
        Me.SaveIPLFile.Size = New System.Drawing.Size(134, 24)
        Me.SaveIPLFile.Text = "Save IPL"
        '
        'ExportWPLToolStripMenuItem1
        '
        Me.ExportWPLToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PCToolStripMenuItem, Me.XBOX360ToolStripMenuItem, Me.PLAYSTATION3ToolStripMenuItem})
        Me.ExportWPLToolStripMenuItem1.Name = "ExportWPLToolStripMenuItem1"
        Me.ExportWPLToolStripMenuItem1.Size = New System.Drawing.Size(134, 24)
        Me.ExportWPLToolStripMenuItem1.Text = "Export"
        '
        'PCToolStripMenuItem
        '
        Me.PCToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WPLToolStripMenuItem})
        Me.PCToolStripMenuItem.Name = "PCToolStripMenuItem"
        Me.PCToolStripMenuItem.Size = New System.Drawing.Size(183, 24)
        Me.PCToolStripMenuItem.Text = "PC / WINDOWS"
        '
        'WPLToolStripMenuItem
        '
        Me.WPLToolStripMenuItem.Name = "WPLToolStripMenuItem"
        Me.WPLToolStripMenuItem.Size = New System.Drawing.Size(107, 24)
        Me.WPLToolStripMenuItem.Text = "WPL"
        '
        'XBOX360ToolStripMenuItem
        '
        Me.XBOX360ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IPLToolStripMenuItem, Me.WPLToolStripMenuItem1})
        Me.XBOX360ToolStripMenuItem.Name = "XBOX360ToolStripMenuItem"
        Me.XBOX360ToolStripMenuItem.Size = New System.Drawing.Size(183, 24)
        Me.XBOX360ToolStripMenuItem.Text = "XBOX 360"
        '
        'IPLToolStripMenuItem
        '
        Me.IPLToolStripMenuItem.Name = "IPLToolStripMenuItem"
        Me.IPLToolStripMenuItem.Size = New System.Drawing.Size(107, 24)
        Me.IPLToolStripMenuItem.Text = "IPL"
        '
        'WPLToolStripMenuItem1
        '
        Me.WPLToolStripMenuItem1.Name = "WPLToolStripMenuItem1"
        Me.WPLToolStripMenuItem1.Size = New System.Drawing.Size(107, 24)
        Me.WPLToolStripMenuItem1.Text = "WPL"
        '
        'PLAYSTATION3ToolStripMenuItem
        '
        Me.PLAYSTATION3ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IPLToolStripMenuItem1, Me.WPLToolStripMenuItem2})
        Me.PLAYSTATION3ToolStripMenuItem.Name = "PLAYSTATION3ToolStripMenuItem"
        Me.PLAYSTATION3ToolStripMenuItem.Size = New System.Drawing.Size(183, 24)
        Me.PLAYSTATION3ToolStripMenuItem.Text = "PLAYSTATION 3"
        '
        'IPLToolStripMenuItem1
        '
        Me.IPLToolStripMenuItem1.Name = "IPLToolStripMenuItem1"
        Me.IPLToolStripMenuItem1.Size = New System.Drawing.Size(107, 24)
        Me.IPLToolStripMenuItem1.Text = "IPL"
        '
        'WPLToolStripMenuItem2
        '
        Me.WPLToolStripMenuItem2.Name = "WPLToolStripMenuItem2"
        Me.WPLToolStripMenuItem2.Size = New System.Drawing.Size(107, 24)
        Me.WPLToolStripMenuItem2.Text = "WPL"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PCWindowsToolStripMenuItem, Me.XBOX360ToolStripMenuItem1, Me.PLAYSTATION3ToolStripMenuItem2})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(134, 24)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'PCWindowsToolStripMenuItem
        '
        Me.PCWindowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WPLToolStripMenuItem3})
        Me.PCWindowsToolStripMenuItem.Name = "PCWindowsToolStripMenuItem"
        Me.PCWindowsToolStripMenuItem.Size = New System.Drawing.Size(183, 24)
        Me.PCWindowsToolStripMenuItem.Text = "PC / Windows"
        '
        'WPLToolStripMenuItem3
        '
        Me.WPLToolStripMenuItem3.Name = "WPLToolStripMenuItem3"
        Me.WPLToolStripMenuItem3.Size = New System.Drawing.Size(107, 24)
        Me.WPLToolStripMenuItem3.Text = "WPL"
        '
        'XBOX360ToolStripMenuItem1
        '
        Me.XBOX360ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WPLToolStripMenuItem8, Me.IPLToolStripMenuItem9})
        Me.XBOX360ToolStripMenuItem1.Name = "XBOX360ToolStripMenuItem1"
        Me.XBOX360ToolStripMenuItem1.Size = New System.Drawing.Size(183, 24)
        Me.XBOX360ToolStripMenuItem1.Text = "XBOX 360"
        '
        'WPLToolStripMenuItem8
        '
        Me.WPLToolStripMenuItem8.Name = "WPLToolStripMenuItem8"
        Me.WPLToolStripMenuItem8.Size = New System.Drawing.Size(107, 24)
        Me.WPLToolStripMenuItem8.Text = "WPL"
        '
        'IPLToolStripMenuItem9
        '
        Me.IPLToolStripMenuItem9.Name = "IPLToolStripMenuItem9"
        Me.IPLToolStripMenuItem9.Size = New System.Drawing.Size(107, 24)
        Me.IPLToolStripMenuItem9.Text = "IPL"
        '
        'PLAYSTATION3ToolStripMenuItem2
        '
        Me.PLAYSTATION3ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WPLToolStripMenuItem7, Me.IPLToolStripMenuItem8})
        Me.PLAYSTATION3ToolStripMenuItem2.Name = "PLAYSTATION3ToolStripMenuItem2"
        Me.PLAYSTATION3ToolStripMenuItem2.Size = New System.Drawing.Size(183, 24)
        Me.PLAYSTATION3ToolStripMenuItem2.Text = "PLAYSTATION 3"
        '
        'WPLToolStripMenuItem7
        '
        Me.WPLToolStripMenuItem7.Name = "WPLToolStripMenuItem7"
        Me.WPLToolStripMenuItem7.Size = New System.Drawing.Size(107, 24)
        Me.WPLToolStripMenuItem7.Text = "WPL"
        '
        'IPLToolStripMenuItem8
        '
        Me.IPLToolStripMenuItem8.Name = "IPLToolStripMenuItem8"
        Me.IPLToolStripMenuItem8.Size = New System.Drawing.Size(107, 24)
        Me.IPLToolStripMenuItem8.Text = "IPL"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(131, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(131, 6)
        '
        'ConvertToolStripMenuItem
        '
        Me.ConvertToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WPLToolStripMenuItem4, Me.IPLToolStripMenuItem3, Me.PLAYSTATION3ToolStripMenuItem1})
        Me.ConvertToolStripMenuItem.Name = "ConvertToolStripMenuItem"
        Me.ConvertToolStripMenuItem.Size = New System.Drawing.Size(134, 24)
        Me.ConvertToolStripMenuItem.Text = "Convert"
        '
        'WPLToolStripMenuItem4
        '
        Me.WPLToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WPLToolStripMenuItem5, Me.IPLToolStripMenuItem4})
        Me.WPLToolStripMenuItem4.Name = "WPLToolStripMenuItem4"
        Me.WPLToolStripMenuItem4.Size = New System.Drawing.Size(183, 24)
        Me.WPLToolStripMenuItem4.Text = "PC / WINDOWS"
        '
        'WPLToolStripMenuItem5
        '
        Me.WPLToolStripMenuItem5.Name = "WPLToolStripMenuItem5"
        Me.WPLToolStripMenuItem5.Size = New System.Drawing.Size(107, 24)
        Me.WPLToolStripMenuItem5.Text = "WPL"
        '
        'IPLToolStripMenuItem4
        '
        Me.IPLToolStripMenuItem4.Name = "IPLToolStripMenuItem4"
        Me.IPLToolStripMenuItem4.Size = New System.Drawing.Size(107, 24)
        Me.IPLToolStripMenuItem4.Text = "IPL"
        '
        'IPLToolStripMenuItem3
        '
        Me.IPLToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IPLToolStripMenuItem5, Me.IPLToolStripMenuItem6})
        Me.IPLToolStripMenuItem3.Name = "IPLToolStripMenuItem3"
        Me.IPLToolStripMenuItem3.Size = New System.Drawing.Size(183, 24)
        Me.IPLToolStripMenuItem3.Text = "XBOX 360"
        '
        'IPLToolStripMenuItem5
        '
        Me.IPLToolStripMenuItem5.Name = "IPLToolStripMenuItem5"
        Me.IPLToolStripMenuItem5.Size = New System.Drawing.Size(107, 24)
        Me.IPLToolStripMenuItem5.Text = "WPL"
        '
        'IPLToolStripMenuItem6
        '
        Me.IPLToolStripMenuItem6.Name = "IPLToolStripMenuItem6"
        Me.IPLToolStripMenuItem6.Size = New System.Drawing.Size(107, 24)
        Me.IPLToolStripMenuItem6.Text = "IPL"
        '
        'PLAYSTATION3ToolStripMenuItem1
        '
        Me.PLAYSTATION3ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WPLToolStripMenuItem6, Me.IPLToolStripMenuItem7})
        Me.PLAYSTATION3ToolStripMenuItem1.Name = "PLAYSTATION3ToolStripMenuItem1"
        Me.PLAYSTATION3ToolStripMenuItem1.Size = New System.Drawing.Size(183, 24)
        Me.PLAYSTATION3ToolStripMenuItem1.Text = "PLAYSTATION 3"
        '
        'WPLToolStripMenuItem6
        '
        Me.WPLToolStripMenuItem6.Name = "WPLToolStripMenuItem6"
        Me.WPLToolStripMenuItem6.Size = New System.Drawing.Size(107, 24)
        Me.WPLToolStripMenuItem6.Text = "WPL"
        '
        'IPLToolStripMenuItem7
        '
        Me.IPLToolStripMenuItem7.Name = "IPLToolStripMenuItem7"
        Me.IPLToolStripMenuItem7.Size = New System.Drawing.Size(107, 24)
        Me.IPLToolStripMenuItem7.Text = "IPL"
        '
        'ScanToolStripMenuItem
        '
        Me.ScanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.LoadDictionaryToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.SaveDictionaryToolStripMenuItem, Me.ToolStripSeparator3, Me.MakeUniqueToolStripMenuItem})
        Me.ScanToolStripMenuItem.Name = "ScanToolStripMenuItem"
        Me.ScanToolStripMenuItem.Size = New System.Drawing.Size(89, 24)
        Me.ScanToolStripMenuItem.Text = "Dictionary"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromIDEObjectsToolStripMenuItem, Me.FromIDEInteriorsToolStripMenuItem, Me.FromVehiclesdatToolStripMenuItem, Me.LoadedIPLFileToolStripMenuItem, Me.ToolStripSeparator5, Me.MassFromWPLToolStripMenuItem, Me.FromTextToolStripMenuItem})
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'FromIDEObjectsToolStripMenuItem
        '
        Me.FromIDEObjectsToolStripMenuItem.Name = "FromIDEObjectsToolStripMenuItem"
        Me.FromIDEObjectsToolStripMenuItem.Size = New System.Drawing.Size(214, 24)
        Me.FromIDEObjectsToolStripMenuItem.Text = "From IDE objects"
        '
        'FromIDEInteriorsToolStripMenuItem
        '
        Me.FromIDEInteriorsToolStripMenuItem.Name = "FromIDEInteriorsToolStripMenuItem"
        Me.FromIDEInteriorsToolStripMenuItem.Size = New System.Drawing.Size(214, 24)
        Me.FromIDEInteriorsToolStripMenuItem.Text = "From IDE interiors"
        '
        'FromVehiclesdatToolStripMenuItem
        '
        Me.FromVehiclesdatToolStripMenuItem.Name = "FromVehiclesdatToolStripMenuItem"
        Me.FromVehiclesdatToolStripMenuItem.Size = New System.Drawing.Size(214, 24)
        Me.FromVehiclesdatToolStripMenuItem.Text = "From Vehicles.dat"
        '
        'LoadedIPLFileToolStripMenuItem
        '
        Me.LoadedIPLFileToolStripMenuItem.Name = "LoadedIPLFileToolStripMenuItem"
        Me.LoadedIPLFileToolStripMenuItem.Size = New System.Drawing.Size(214, 24)
        Me.LoadedIPLFileToolStripMenuItem.Text = "From Loaded IPL file"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(211, 6)
        '
        'MassFromWPLToolStripMenuItem
        '
        Me.MassFromWPLToolStripMenuItem.Name = "MassFromWPLToolStripMenuItem"
        Me.MassFromWPLToolStripMenuItem.Size = New System.Drawing.Size(214, 24)
        Me.MassFromWPLToolStripMenuItem.Text = "From all WPL files"
        '
        'FromTextToolStripMenuItem
        '
        Me.FromTextToolStripMenuItem.Name = "FromTextToolStripMenuItem"
        Me.FromTextToolStripMenuItem.Size = New System.Drawing.Size(214, 24)
        Me.FromTextToolStripMenuItem.Text = "From text"
        '
        'LoadDictionaryToolStripMenuItem
        '
        Me.LoadDictionaryToolStripMenuItem.Name = "LoadDictionaryToolStripMenuItem"
        Me.LoadDictionaryToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.LoadDictionaryToolStripMenuItem.Text = "Load"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.SaveAsToolStripMenuItem.Text = "Save as ..."
        '
        'SaveDictionaryToolStripMenuItem
        '
        Me.SaveDictionaryToolStripMenuItem.Name = "SaveDictionaryToolStripMenuItem"
        Me.SaveDictionaryToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.SaveDictionaryToolStripMenuItem.Text = "Save"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(169, 6)
        '
        'MakeUniqueToolStripMenuItem
        '
        Me.MakeUniqueToolStripMenuItem.Checked = True
        Me.MakeUniqueToolStripMenuItem.CheckOnClick = True
        Me.MakeUniqueToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MakeUniqueToolStripMenuItem.Name = "MakeUniqueToolStripMenuItem"
        Me.MakeUniqueToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.MakeUniqueToolStripMenuItem.Text = "Unique names"
        '
        'IPLToolStripMenuItem2
        '
        Me.IPLToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveToolStripMenuItem})
        Me.IPLToolStripMenuItem2.Name = "IPLToolStripMenuItem2"
        Me.IPLToolStripMenuItem2.Size = New System.Drawing.Size(40, 24)
        Me.IPLToolStripMenuItem2.Text = "IPL"
        '
        'MoveToolStripMenuItem
        '
        Me.MoveToolStripMenuItem.Name = "MoveToolStripMenuItem"
        Me.MoveToolStripMenuItem.Size = New System.Drawing.Size(115, 24)
        Me.MoveToolStripMenuItem.Text = "Move"
        '
        'ChooseGTAPathToolStripMenuItem
        '
        Me.ChooseGTAPathToolStripMenuItem.CheckOnClick = True
        Me.ChooseGTAPathToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetGTAFolderToolStripMenuItem, Me.SetIDEFolderToolStripMenuItem, Me.SetWPLFolderToolStripMenuItem, Me.SetDBFolderToolStripMenuItem, Me.ToolStripSeparator4, Me.ReloadHashTableToolStripMenuItem, Me.UseTextFilesToolStripMenuItem, Me.SetEditorFontsToolStripMenuItem})
        Me.ChooseGTAPathToolStripMenuItem.Name = "ChooseGTAPathToolStripMenuItem"
        Me.ChooseGTAPathToolStripMenuItem.Size = New System.Drawing.Size(74, 24)
        Me.ChooseGTAPathToolStripMenuItem.Text = "Settings"
        '
        'SetGTAFolderToolStripMenuItem
        '
        Me.SetGTAFolderToolStripMenuItem.Name = "SetGTAFolderToolStripMenuItem"
        Me.SetGTAFolderToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.SetGTAFolderToolStripMenuItem.Text = "Set GTA folder"
        '
        'SetIDEFolderToolStripMenuItem
        '
        Me.SetIDEFolderToolStripMenuItem.Name = "SetIDEFolderToolStripMenuItem"
        Me.SetIDEFolderToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.SetIDEFolderToolStripMenuItem.Text = "Set IDE folder"
        '
        'SetWPLFolderToolStripMenuItem
        '
        Me.SetWPLFolderToolStripMenuItem.Name = "SetWPLFolderToolStripMenuItem"
        Me.SetWPLFolderToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.SetWPLFolderToolStripMenuItem.Text = "Set WPL folder"
        '
        'SetDBFolderToolStripMenuItem
        '
        Me.SetDBFolderToolStripMenuItem.Name = "SetDBFolderToolStripMenuItem"
        Me.SetDBFolderToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.SetDBFolderToolStripMenuItem.Text = "Set DB folder"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'ReloadHashTableToolStripMenuItem
        '
        Me.ReloadHashTableToolStripMenuItem.Name = "ReloadHashTableToolStripMenuItem"
        Me.ReloadHashTableToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.ReloadHashTableToolStripMenuItem.Text = "Reload hashes"
        '
        'UseTextFilesToolStripMenuItem
        '
        Me.UseTextFilesToolStripMenuItem.CheckOnClick = True
        Me.UseTextFilesToolStripMenuItem.Name = "UseTextFilesToolStripMenuItem"
        Me.UseTextFilesToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.UseTextFilesToolStripMenuItem.Text = "Use text files"
        '
        'SetEditorFontsToolStripMenuItem
        '
        Me.SetEditorFontsToolStripMenuItem.Name = "SetEditorFontsToolStripMenuItem"
        Me.SetEditorFontsToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.SetEditorFontsToolStripMenuItem.Text = "Set editor fonts"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(62, 24)
        Me.ToolStripMenuItem10.Text = "About"
        '
        'OpenFileDir
        '
        Me.OpenFileDir.AddExtension = False
        Me.OpenFileDir.AutoUpgradeEnabled = False
        Me.OpenFileDir.CheckFileExists = False
        Me.OpenFileDir.Filter = "Placement files (*.ipl)|*.ipl"
        Me.OpenFileDir.RestoreDirectory = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'DataIn
        '
        Me.DataIn.AcceptsTab = True
        Me.DataIn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataIn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataIn.Location = New System.Drawing.Point(53, 37)
        Me.DataIn.MaxLength = 200000000
        Me.DataIn.Name = "DataIn"
        Me.DataIn.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.DataIn.Size = New System.Drawing.Size(518, 330)
        Me.DataIn.TabIndex = 12
        Me.DataIn.TabStop = False
        Me.DataIn.Text = ""
        Me.DataIn.WordWrap = False
        '
        'Lines
        '
        Me.Lines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lines.BackColor = System.Drawing.Color.White
        Me.Lines.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lines.DetectUrls = False
        Me.Lines.Enabled = False
        Me.Lines.ForeColor = System.Drawing.Color.Black
        Me.Lines.Location = New System.Drawing.Point(0, 37)
        Me.Lines.Margin = New System.Windows.Forms.Padding(9, 3, 3, 3)
        Me.Lines.MaxLength = 200000000
        Me.Lines.Name = "Lines"
        Me.Lines.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Lines.Size = New System.Drawing.Size(46, 330)
        Me.Lines.TabIndex = 18
        Me.Lines.TabStop = False
        Me.Lines.Text = ""
        Me.Lines.WordWrap = False
        '
        'CheckBox
        '
        Me.CheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox.AutoSize = True
        Me.CheckBox.Checked = True
        Me.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox.Enabled = False
        Me.CheckBox.Location = New System.Drawing.Point(11, 376)
        Me.CheckBox.Name = "CheckBox"
        Me.CheckBox.Size = New System.Drawing.Size(18, 17)
        Me.CheckBox.TabIndex = 14
        Me.CheckBox.UseVisualStyleBackColor = True
        '
        'DataHead
        '
        Me.DataHead.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataHead.AutoSize = True
        Me.DataHead.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.DataHead.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DataHead.Location = New System.Drawing.Point(483, 5)
        Me.DataHead.Name = "DataHead"
        Me.DataHead.Size = New System.Drawing.Size(20, 17)
        Me.DataHead.TabIndex = 16
        Me.DataHead.Text = "..."
        '
        'Space
        '
        Me.Space.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Space.BackColor = System.Drawing.Color.White
        Me.Space.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Space.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Space.ForeColor = System.Drawing.Color.Black
        Me.Space.Location = New System.Drawing.Point(573, 39)
        Me.Space.MaxLength = 200000000
        Me.Space.Multiline = True
        Me.Space.Name = "Space"
        Me.Space.ReadOnly = True
        Me.Space.Size = New System.Drawing.Size(22, 330)
        Me.Space.TabIndex = 19
        Me.Space.WordWrap = False
        '
        'HashBtn
        '
        Me.HashBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HashBtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.HashBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.HashBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HashBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.HashBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HashBtn.Location = New System.Drawing.Point(358, -2)
        Me.HashBtn.Name = "HashBtn"
        Me.HashBtn.Size = New System.Drawing.Size(119, 28)
        Me.HashBtn.TabIndex = 20
        Me.HashBtn.Text = "Hash Calc"
        Me.HashBtn.UseVisualStyleBackColor = True
        '
        'SaveWPL
        '
        Me.SaveWPL.Filter = "Placement files (*wpl)|*.wpl"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(600, 377)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 17)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "List of saved dictionaries"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(757, 377)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(486, 1)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(109, 21)
        Me.CheckBox1.TabIndex = 23
        Me.CheckBox1.Text = "Signed Int32"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'BinaryTool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(832, 409)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.HashBtn)
        Me.Controls.Add(Me.Space)
        Me.Controls.Add(Me.DataHead)
        Me.Controls.Add(Me.CheckBox)
        Me.Controls.Add(Me.Lines)
        Me.Controls.Add(Me.DataIn)
        Me.Controls.Add(Me.FileName)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.DataOut)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(850, 400)
        Me.Name = "BinaryTool"
        Me.Text = "IWE data tool v1.0"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataOut As System.Windows.Forms.TextBox
    Friend WithEvents Line As System.Windows.Forms.TextBox
    Friend WithEvents FileName As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ScanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrowseFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ChooseGTAPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDir As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ReloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetGTAFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetIDEFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetWPLFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetDBFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DataIn As System.Windows.Forms.RichTextBox
    Friend WithEvents Lines As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DataHead As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Space As System.Windows.Forms.TextBox
    Friend WithEvents ReloadHashTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HashBtn As System.Windows.Forms.Button
    Friend WithEvents UseTextFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadIPLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveIPLFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportWPLToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WPLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XBOX360ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WPLToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PLAYSTATION3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPLToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WPLToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveWPL As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MakeUniqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IPLToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PCWindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WPLToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromIDEObjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromIDEInteriorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromVehiclesdatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDictionaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadDictionaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadedIPLFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ConvertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WPLToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPLToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PLAYSTATION3ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XBOX360ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WPLToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPLToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PLAYSTATION3ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WPLToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPLToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WPLToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPLToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPLToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPLToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WPLToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPLToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetEditorFontsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MassFromWPLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiMstERekanan
    Inherits ADM03EREKWS.uiBase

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiMstERekanan))
        Me.ftabMain = New FlatTabControl.FlatTabControl
        Me.ftabMain_List = New System.Windows.Forms.TabPage
        Me.PnlDfMain = New System.Windows.Forms.Panel
        Me.DgvMstRekananevaluation = New System.Windows.Forms.DataGridView
        Me.PnlDfFooter = New System.Windows.Forms.Panel
        Me.bnList = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.bntotalPages = New System.Windows.Forms.ToolStripLabel
        Me.bnMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.bnMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.bnSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.bnpage = New System.Windows.Forms.ToolStripTextBox
        Me.lbof = New System.Windows.Forms.ToolStripLabel
        Me.bnSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.bnMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.bnMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.bnSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.bnRefresh = New System.Windows.Forms.ToolStripButton
        Me.lbrow = New System.Windows.Forms.ToolStripLabel
        Me.bnSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.bnrow = New System.Windows.Forms.ToolStripTextBox
        Me.PnlDfSearch = New System.Windows.Forms.Panel
        Me.cboSearchChannel = New System.Windows.Forms.ComboBox
        Me.chkSearchChannel = New System.Windows.Forms.CheckBox
        Me.ftabMain_Data = New System.Windows.Forms.TabPage
        Me.PnlDataMaster = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.obj_Rekananevaluation_timeline = New System.Windows.Forms.ComboBox
        Me.lbl_Rekananevaluation_timeline = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.obj_Rekananevaluation_descr = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblValue = New System.Windows.Forms.Label
        Me.lblPoint = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.obj_Rekananevaluation_technicalability = New System.Windows.Forms.ComboBox
        Me.obj_Rekananevaluation_sizecompany = New System.Windows.Forms.ComboBox
        Me.obj_Rekananevaluation_pricenegotiation = New System.Windows.Forms.ComboBox
        Me.obj_Rekananevaluation_pricequality = New System.Windows.Forms.ComboBox
        Me.obj_Rekananevaluation_companyhistory = New System.Windows.Forms.ComboBox
        Me.obj_Rekananevaluation_qualitysystem = New System.Windows.Forms.ComboBox
        Me.obj_Rekananevaluation_reviewdate = New System.Windows.Forms.DateTimePicker
        Me.obj_Rekananevaluation_rating = New System.Windows.Forms.TextBox
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.lbl_Rekananevaluation_rating = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.obj_Rekananevaluation_id = New System.Windows.Forms.TextBox
        Me.lbl_Rekananevaluation_id = New System.Windows.Forms.Label
        Me.obj_Rekananevaluation_reviewby = New System.Windows.Forms.TextBox
        Me.lbl_Rekananevaluation_reviewby = New System.Windows.Forms.Label
        Me.lbl_Rekananevaluation_reviewdate = New System.Windows.Forms.Label
        Me.lbl_Rekananevaluation_qualitysystem = New System.Windows.Forms.Label
        Me.lbl_Rekananevaluation_companyhistory = New System.Windows.Forms.Label
        Me.lbl_Rekananevaluation_pricequality = New System.Windows.Forms.Label
        Me.lbl_Rekananevaluation_pricenegotiation = New System.Windows.Forms.Label
        Me.lbl_Rekananevaluation_capability = New System.Windows.Forms.Label
        Me.lbl_Rekananevaluation_technicalability = New System.Windows.Forms.Label
        Me.obj_Rekananevaluation_createby = New System.Windows.Forms.TextBox
        Me.lbl_Rekananevaluation_createby = New System.Windows.Forms.Label
        Me.obj_Rekananevaluation_createdate = New System.Windows.Forms.TextBox
        Me.lbl_Rekananevaluation_createdate = New System.Windows.Forms.Label
        Me.obj_Rowid = New System.Windows.Forms.TextBox
        Me.lbl_Rowid = New System.Windows.Forms.Label
        Me.PnlDataFooter = New System.Windows.Forms.Panel
        Me.btn_Rekanan_id = New System.Windows.Forms.Button
        Me.obj_Rekanan_name = New System.Windows.Forms.TextBox
        Me.lbl_Rekanan_id = New System.Windows.Forms.Label
        Me.obj_Rekanan_id = New System.Windows.Forms.TextBox
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabMain.SuspendLayout()
        Me.ftabMain_List.SuspendLayout()
        Me.PnlDfMain.SuspendLayout()
        CType(Me.DgvMstRekananevaluation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDfFooter.SuspendLayout()
        CType(Me.bnList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnList.SuspendLayout()
        Me.PnlDfSearch.SuspendLayout()
        Me.ftabMain_Data.SuspendLayout()
        Me.PnlDataMaster.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ftabMain
        '
        Me.ftabMain.Controls.Add(Me.ftabMain_List)
        Me.ftabMain.Controls.Add(Me.ftabMain_Data)
        Me.ftabMain.Location = New System.Drawing.Point(3, 28)
        Me.ftabMain.myBackColor = System.Drawing.Color.White
        Me.ftabMain.Name = "ftabMain"
        Me.ftabMain.SelectedIndex = 0
        Me.ftabMain.Size = New System.Drawing.Size(747, 517)
        Me.ftabMain.TabIndex = 1
        '
        'ftabMain_List
        '
        Me.ftabMain_List.BackColor = System.Drawing.Color.White
        Me.ftabMain_List.Controls.Add(Me.PnlDfMain)
        Me.ftabMain_List.Controls.Add(Me.PnlDfFooter)
        Me.ftabMain_List.Controls.Add(Me.PnlDfSearch)
        Me.ftabMain_List.Location = New System.Drawing.Point(4, 25)
        Me.ftabMain_List.Name = "ftabMain_List"
        Me.ftabMain_List.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabMain_List.Size = New System.Drawing.Size(739, 488)
        Me.ftabMain_List.TabIndex = 0
        Me.ftabMain_List.Text = "List"
        '
        'PnlDfMain
        '
        Me.PnlDfMain.Controls.Add(Me.DgvMstRekananevaluation)
        Me.PnlDfMain.Location = New System.Drawing.Point(20, 131)
        Me.PnlDfMain.Name = "PnlDfMain"
        Me.PnlDfMain.Size = New System.Drawing.Size(704, 296)
        Me.PnlDfMain.TabIndex = 1
        '
        'DgvMstRekananevaluation
        '
        Me.DgvMstRekananevaluation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstRekananevaluation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMstRekananevaluation.Location = New System.Drawing.Point(0, 0)
        Me.DgvMstRekananevaluation.Name = "DgvMstRekananevaluation"
        Me.DgvMstRekananevaluation.Size = New System.Drawing.Size(704, 296)
        Me.DgvMstRekananevaluation.TabIndex = 0
        '
        'PnlDfFooter
        '
        Me.PnlDfFooter.Controls.Add(Me.bnList)
        Me.PnlDfFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlDfFooter.Location = New System.Drawing.Point(3, 446)
        Me.PnlDfFooter.Name = "PnlDfFooter"
        Me.PnlDfFooter.Size = New System.Drawing.Size(733, 39)
        Me.PnlDfFooter.TabIndex = 2
        '
        'bnList
        '
        Me.bnList.AddNewItem = Nothing
        Me.bnList.CountItem = Me.bntotalPages
        Me.bnList.CountItemFormat = "1"
        Me.bnList.DeleteItem = Nothing
        Me.bnList.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bnList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bnMoveFirstItem, Me.bnMovePreviousItem, Me.bnSeparator, Me.bnpage, Me.lbof, Me.bntotalPages, Me.bnSeparator1, Me.bnMoveNextItem, Me.bnMoveLastItem, Me.bnSeparator2, Me.bnRefresh, Me.lbrow, Me.bnSeparator3, Me.bnrow})
        Me.bnList.Location = New System.Drawing.Point(0, 14)
        Me.bnList.MoveFirstItem = Me.bnMoveFirstItem
        Me.bnList.MoveLastItem = Me.bnMoveLastItem
        Me.bnList.MoveNextItem = Me.bnMoveNextItem
        Me.bnList.MovePreviousItem = Me.bnMovePreviousItem
        Me.bnList.Name = "bnList"
        Me.bnList.PositionItem = Me.bnpage
        Me.bnList.Size = New System.Drawing.Size(733, 25)
        Me.bnList.TabIndex = 17
        Me.bnList.Text = "BindingNavigator1"
        Me.bnList.Visible = False
        '
        'bntotalPages
        '
        Me.bntotalPages.Name = "bntotalPages"
        Me.bntotalPages.Size = New System.Drawing.Size(13, 22)
        Me.bntotalPages.Text = "1"
        Me.bntotalPages.ToolTipText = "Total number of Pages"
        '
        'bnMoveFirstItem
        '
        Me.bnMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnMoveFirstItem.Image = CType(resources.GetObject("bnMoveFirstItem.Image"), System.Drawing.Image)
        Me.bnMoveFirstItem.Name = "bnMoveFirstItem"
        Me.bnMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.bnMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.bnMoveFirstItem.Text = "Move first"
        '
        'bnMovePreviousItem
        '
        Me.bnMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnMovePreviousItem.Image = CType(resources.GetObject("bnMovePreviousItem.Image"), System.Drawing.Image)
        Me.bnMovePreviousItem.Name = "bnMovePreviousItem"
        Me.bnMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.bnMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.bnMovePreviousItem.Text = "Move previous"
        '
        'bnSeparator
        '
        Me.bnSeparator.Name = "bnSeparator"
        Me.bnSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'bnpage
        '
        Me.bnpage.AccessibleName = "Position"
        Me.bnpage.AutoSize = False
        Me.bnpage.MaxLength = 5
        Me.bnpage.Name = "bnpage"
        Me.bnpage.Size = New System.Drawing.Size(50, 21)
        Me.bnpage.Text = "0"
        Me.bnpage.ToolTipText = "Current Page"
        '
        'lbof
        '
        Me.lbof.Name = "lbof"
        Me.lbof.Size = New System.Drawing.Size(18, 22)
        Me.lbof.Text = "of"
        '
        'bnSeparator1
        '
        Me.bnSeparator1.Name = "bnSeparator1"
        Me.bnSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'bnMoveNextItem
        '
        Me.bnMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnMoveNextItem.Image = CType(resources.GetObject("bnMoveNextItem.Image"), System.Drawing.Image)
        Me.bnMoveNextItem.Name = "bnMoveNextItem"
        Me.bnMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.bnMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.bnMoveNextItem.Text = "Move next"
        '
        'bnMoveLastItem
        '
        Me.bnMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnMoveLastItem.Image = CType(resources.GetObject("bnMoveLastItem.Image"), System.Drawing.Image)
        Me.bnMoveLastItem.Name = "bnMoveLastItem"
        Me.bnMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.bnMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.bnMoveLastItem.Text = "Move last"
        '
        'bnSeparator2
        '
        Me.bnSeparator2.Name = "bnSeparator2"
        Me.bnSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'bnRefresh
        '
        Me.bnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnRefresh.Enabled = False
        Me.bnRefresh.Image = CType(resources.GetObject("bnRefresh.Image"), System.Drawing.Image)
        Me.bnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bnRefresh.Name = "bnRefresh"
        Me.bnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.bnRefresh.Text = "Refresh"
        '
        'lbrow
        '
        Me.lbrow.Name = "lbrow"
        Me.lbrow.Size = New System.Drawing.Size(35, 22)
        Me.lbrow.Text = "Rows"
        '
        'bnSeparator3
        '
        Me.bnSeparator3.Name = "bnSeparator3"
        Me.bnSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'bnrow
        '
        Me.bnrow.AccessibleName = "Position"
        Me.bnrow.AutoSize = False
        Me.bnrow.MaxLength = 5
        Me.bnrow.Name = "bnrow"
        Me.bnrow.Size = New System.Drawing.Size(50, 21)
        Me.bnrow.Text = "0"
        Me.bnrow.ToolTipText = "Current position"
        '
        'PnlDfSearch
        '
        Me.PnlDfSearch.Controls.Add(Me.cboSearchChannel)
        Me.PnlDfSearch.Controls.Add(Me.chkSearchChannel)
        Me.PnlDfSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDfSearch.Location = New System.Drawing.Point(3, 3)
        Me.PnlDfSearch.Name = "PnlDfSearch"
        Me.PnlDfSearch.Size = New System.Drawing.Size(733, 111)
        Me.PnlDfSearch.TabIndex = 0
        '
        'cboSearchChannel
        '
        Me.cboSearchChannel.FormattingEnabled = True
        Me.cboSearchChannel.Location = New System.Drawing.Point(104, 13)
        Me.cboSearchChannel.Name = "cboSearchChannel"
        Me.cboSearchChannel.Size = New System.Drawing.Size(121, 21)
        Me.cboSearchChannel.TabIndex = 1
        '
        'chkSearchChannel
        '
        Me.chkSearchChannel.AutoSize = True
        Me.chkSearchChannel.Location = New System.Drawing.Point(17, 15)
        Me.chkSearchChannel.Name = "chkSearchChannel"
        Me.chkSearchChannel.Size = New System.Drawing.Size(65, 17)
        Me.chkSearchChannel.TabIndex = 0
        Me.chkSearchChannel.Text = "Channel"
        Me.chkSearchChannel.UseVisualStyleBackColor = True
        '
        'ftabMain_Data
        '
        Me.ftabMain_Data.BackColor = System.Drawing.Color.White
        Me.ftabMain_Data.Controls.Add(Me.PnlDataMaster)
        Me.ftabMain_Data.Controls.Add(Me.PnlDataFooter)
        Me.ftabMain_Data.Location = New System.Drawing.Point(4, 25)
        Me.ftabMain_Data.Name = "ftabMain_Data"
        Me.ftabMain_Data.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabMain_Data.Size = New System.Drawing.Size(739, 488)
        Me.ftabMain_Data.TabIndex = 1
        Me.ftabMain_Data.Text = "Data"
        '
        'PnlDataMaster
        '
        Me.PnlDataMaster.AutoScroll = True
        Me.PnlDataMaster.BackColor = System.Drawing.Color.White
        Me.PnlDataMaster.Controls.Add(Me.btn_Rekanan_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekanan_name)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekanan_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekanan_id)
        Me.PnlDataMaster.Controls.Add(Me.Label19)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_timeline)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_timeline)
        Me.PnlDataMaster.Controls.Add(Me.Label23)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_descr)
        Me.PnlDataMaster.Controls.Add(Me.Label22)
        Me.PnlDataMaster.Controls.Add(Me.Label15)
        Me.PnlDataMaster.Controls.Add(Me.lblValue)
        Me.PnlDataMaster.Controls.Add(Me.lblPoint)
        Me.PnlDataMaster.Controls.Add(Me.Label21)
        Me.PnlDataMaster.Controls.Add(Me.Label20)
        Me.PnlDataMaster.Controls.Add(Me.Label18)
        Me.PnlDataMaster.Controls.Add(Me.Label17)
        Me.PnlDataMaster.Controls.Add(Me.Label16)
        Me.PnlDataMaster.Controls.Add(Me.Label14)
        Me.PnlDataMaster.Controls.Add(Me.Label13)
        Me.PnlDataMaster.Controls.Add(Me.GroupBox1)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_technicalability)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_sizecompany)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_pricenegotiation)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_pricequality)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_companyhistory)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_qualitysystem)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_reviewdate)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_rating)
        Me.PnlDataMaster.Controls.Add(Me.LinkLabel3)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_rating)
        Me.PnlDataMaster.Controls.Add(Me.LinkLabel1)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_reviewby)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_reviewby)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_reviewdate)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_qualitysystem)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_companyhistory)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_pricequality)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_pricenegotiation)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_capability)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_technicalability)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_createby)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_createby)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rekananevaluation_createdate)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rekananevaluation_createdate)
        Me.PnlDataMaster.Controls.Add(Me.obj_Rowid)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Rowid)
        Me.PnlDataMaster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDataMaster.Location = New System.Drawing.Point(3, 3)
        Me.PnlDataMaster.Name = "PnlDataMaster"
        Me.PnlDataMaster.Size = New System.Drawing.Size(733, 468)
        Me.PnlDataMaster.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(311, 222)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Point(s)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'obj_Rekananevaluation_timeline
        '
        Me.obj_Rekananevaluation_timeline.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obj_Rekananevaluation_timeline.FormattingEnabled = True
        Me.obj_Rekananevaluation_timeline.Location = New System.Drawing.Point(269, 219)
        Me.obj_Rekananevaluation_timeline.Name = "obj_Rekananevaluation_timeline"
        Me.obj_Rekananevaluation_timeline.Size = New System.Drawing.Size(36, 21)
        Me.obj_Rekananevaluation_timeline.TabIndex = 47
        '
        'lbl_Rekananevaluation_timeline
        '
        Me.lbl_Rekananevaluation_timeline.Location = New System.Drawing.Point(131, 222)
        Me.lbl_Rekananevaluation_timeline.Name = "lbl_Rekananevaluation_timeline"
        Me.lbl_Rekananevaluation_timeline.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Rekananevaluation_timeline.TabIndex = 46
        Me.lbl_Rekananevaluation_timeline.Text = "Time Line"
        Me.lbl_Rekananevaluation_timeline.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(18, 129)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 13)
        Me.Label23.TabIndex = 45
        Me.Label23.Text = "Review Note"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Rekananevaluation_descr
        '
        Me.obj_Rekananevaluation_descr.BackColor = System.Drawing.SystemColors.Info
        Me.obj_Rekananevaluation_descr.Location = New System.Drawing.Point(131, 126)
        Me.obj_Rekananevaluation_descr.Multiline = True
        Me.obj_Rekananevaluation_descr.Name = "obj_Rekananevaluation_descr"
        Me.obj_Rekananevaluation_descr.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.obj_Rekananevaluation_descr.Size = New System.Drawing.Size(432, 60)
        Me.obj_Rekananevaluation_descr.TabIndex = 44
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(361, 222)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(304, 12)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "Very Fast = 5; Fast = 4; Medium = 3; Slow = 2; Very Slow = 1; Nothing = 0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(361, 197)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(316, 12)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Very Large = 5; Large = 4; Medium = 3; Small = 2; Very Small = 1; Nothing = 0"
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValue.Location = New System.Drawing.Point(311, 436)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(58, 13)
        Me.lblValue.TabIndex = 41
        Me.lblValue.Text = "Negative"
        '
        'lblPoint
        '
        Me.lblPoint.AutoSize = True
        Me.lblPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoint.Location = New System.Drawing.Point(311, 450)
        Me.lblPoint.Name = "lblPoint"
        Me.lblPoint.Size = New System.Drawing.Size(13, 13)
        Me.lblPoint.TabIndex = 40
        Me.lblPoint.Text = "0"
        Me.lblPoint.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(311, 293)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 13)
        Me.Label21.TabIndex = 38
        Me.Label21.Text = "Point(s)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(311, 196)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Point(s)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(311, 391)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "Point(s)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(311, 364)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 13)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Point(s)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(311, 320)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Point(s)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(311, 266)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Point(s)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Enabled = False
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(410, 378)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(195, 13)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Quality item A, Price item A are requisite."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(413, 263)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 112)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rating System"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(140, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 12)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(72, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 12)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "Negative"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(140, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 12)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(69, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 12)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Very Poor"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(140, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 12)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(91, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 12)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Poor"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(140, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 12)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(74, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Average"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(140, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 12)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "4"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(88, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 12)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Good"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(140, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 12)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "5"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(66, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 12)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Very Good"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Rekananevaluation_technicalability
        '
        Me.obj_Rekananevaluation_technicalability.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obj_Rekananevaluation_technicalability.FormattingEnabled = True
        Me.obj_Rekananevaluation_technicalability.Location = New System.Drawing.Point(269, 290)
        Me.obj_Rekananevaluation_technicalability.Name = "obj_Rekananevaluation_technicalability"
        Me.obj_Rekananevaluation_technicalability.Size = New System.Drawing.Size(36, 21)
        Me.obj_Rekananevaluation_technicalability.TabIndex = 14
        '
        'obj_Rekananevaluation_sizecompany
        '
        Me.obj_Rekananevaluation_sizecompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obj_Rekananevaluation_sizecompany.FormattingEnabled = True
        Me.obj_Rekananevaluation_sizecompany.Location = New System.Drawing.Point(269, 192)
        Me.obj_Rekananevaluation_sizecompany.Name = "obj_Rekananevaluation_sizecompany"
        Me.obj_Rekananevaluation_sizecompany.Size = New System.Drawing.Size(36, 21)
        Me.obj_Rekananevaluation_sizecompany.TabIndex = 13
        '
        'obj_Rekananevaluation_pricenegotiation
        '
        Me.obj_Rekananevaluation_pricenegotiation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obj_Rekananevaluation_pricenegotiation.FormattingEnabled = True
        Me.obj_Rekananevaluation_pricenegotiation.Location = New System.Drawing.Point(269, 388)
        Me.obj_Rekananevaluation_pricenegotiation.Name = "obj_Rekananevaluation_pricenegotiation"
        Me.obj_Rekananevaluation_pricenegotiation.Size = New System.Drawing.Size(36, 21)
        Me.obj_Rekananevaluation_pricenegotiation.TabIndex = 11
        '
        'obj_Rekananevaluation_pricequality
        '
        Me.obj_Rekananevaluation_pricequality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obj_Rekananevaluation_pricequality.FormattingEnabled = True
        Me.obj_Rekananevaluation_pricequality.Location = New System.Drawing.Point(269, 361)
        Me.obj_Rekananevaluation_pricequality.Name = "obj_Rekananevaluation_pricequality"
        Me.obj_Rekananevaluation_pricequality.Size = New System.Drawing.Size(36, 21)
        Me.obj_Rekananevaluation_pricequality.TabIndex = 10
        '
        'obj_Rekananevaluation_companyhistory
        '
        Me.obj_Rekananevaluation_companyhistory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obj_Rekananevaluation_companyhistory.FormattingEnabled = True
        Me.obj_Rekananevaluation_companyhistory.Location = New System.Drawing.Point(269, 317)
        Me.obj_Rekananevaluation_companyhistory.Name = "obj_Rekananevaluation_companyhistory"
        Me.obj_Rekananevaluation_companyhistory.Size = New System.Drawing.Size(36, 21)
        Me.obj_Rekananevaluation_companyhistory.TabIndex = 9
        '
        'obj_Rekananevaluation_qualitysystem
        '
        Me.obj_Rekananevaluation_qualitysystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obj_Rekananevaluation_qualitysystem.FormattingEnabled = True
        Me.obj_Rekananevaluation_qualitysystem.Location = New System.Drawing.Point(269, 263)
        Me.obj_Rekananevaluation_qualitysystem.Name = "obj_Rekananevaluation_qualitysystem"
        Me.obj_Rekananevaluation_qualitysystem.Size = New System.Drawing.Size(36, 21)
        Me.obj_Rekananevaluation_qualitysystem.TabIndex = 7
        '
        'obj_Rekananevaluation_reviewdate
        '
        Me.obj_Rekananevaluation_reviewdate.CustomFormat = "dd/MM/yyyy"
        Me.obj_Rekananevaluation_reviewdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.obj_Rekananevaluation_reviewdate.Location = New System.Drawing.Point(131, 73)
        Me.obj_Rekananevaluation_reviewdate.Name = "obj_Rekananevaluation_reviewdate"
        Me.obj_Rekananevaluation_reviewdate.Size = New System.Drawing.Size(100, 20)
        Me.obj_Rekananevaluation_reviewdate.TabIndex = 5
        '
        'obj_Rekananevaluation_rating
        '
        Me.obj_Rekananevaluation_rating.BackColor = System.Drawing.Color.Lime
        Me.obj_Rekananevaluation_rating.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obj_Rekananevaluation_rating.Location = New System.Drawing.Point(269, 433)
        Me.obj_Rekananevaluation_rating.Name = "obj_Rekananevaluation_rating"
        Me.obj_Rekananevaluation_rating.ReadOnly = True
        Me.obj_Rekananevaluation_rating.Size = New System.Drawing.Size(36, 20)
        Me.obj_Rekananevaluation_rating.TabIndex = 1
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(88, 346)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(31, 13)
        Me.LinkLabel3.TabIndex = 4
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Price"
        '
        'lbl_Rekananevaluation_rating
        '
        Me.lbl_Rekananevaluation_rating.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rekananevaluation_rating.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Rekananevaluation_rating.Location = New System.Drawing.Point(131, 437)
        Me.lbl_Rekananevaluation_rating.Name = "lbl_Rekananevaluation_rating"
        Me.lbl_Rekananevaluation_rating.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Rekananevaluation_rating.TabIndex = 0
        Me.lbl_Rekananevaluation_rating.Text = "Total Points (Rating)"
        Me.lbl_Rekananevaluation_rating.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(80, 248)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(39, 13)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Quality"
        '
        'obj_Rekananevaluation_id
        '
        Me.obj_Rekananevaluation_id.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_Rekananevaluation_id.Location = New System.Drawing.Point(131, 21)
        Me.obj_Rekananevaluation_id.Name = "obj_Rekananevaluation_id"
        Me.obj_Rekananevaluation_id.ReadOnly = True
        Me.obj_Rekananevaluation_id.Size = New System.Drawing.Size(100, 20)
        Me.obj_Rekananevaluation_id.TabIndex = 1
        '
        'lbl_Rekananevaluation_id
        '
        Me.lbl_Rekananevaluation_id.Location = New System.Drawing.Point(18, 25)
        Me.lbl_Rekananevaluation_id.Name = "lbl_Rekananevaluation_id"
        Me.lbl_Rekananevaluation_id.Size = New System.Drawing.Size(101, 13)
        Me.lbl_Rekananevaluation_id.TabIndex = 0
        Me.lbl_Rekananevaluation_id.Text = "ID"
        Me.lbl_Rekananevaluation_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Rekananevaluation_reviewby
        '
        Me.obj_Rekananevaluation_reviewby.Location = New System.Drawing.Point(131, 47)
        Me.obj_Rekananevaluation_reviewby.Name = "obj_Rekananevaluation_reviewby"
        Me.obj_Rekananevaluation_reviewby.Size = New System.Drawing.Size(135, 20)
        Me.obj_Rekananevaluation_reviewby.TabIndex = 1
        '
        'lbl_Rekananevaluation_reviewby
        '
        Me.lbl_Rekananevaluation_reviewby.Location = New System.Drawing.Point(18, 51)
        Me.lbl_Rekananevaluation_reviewby.Name = "lbl_Rekananevaluation_reviewby"
        Me.lbl_Rekananevaluation_reviewby.Size = New System.Drawing.Size(101, 13)
        Me.lbl_Rekananevaluation_reviewby.TabIndex = 0
        Me.lbl_Rekananevaluation_reviewby.Text = "Review By"
        Me.lbl_Rekananevaluation_reviewby.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Rekananevaluation_reviewdate
        '
        Me.lbl_Rekananevaluation_reviewdate.Location = New System.Drawing.Point(18, 77)
        Me.lbl_Rekananevaluation_reviewdate.Name = "lbl_Rekananevaluation_reviewdate"
        Me.lbl_Rekananevaluation_reviewdate.Size = New System.Drawing.Size(101, 13)
        Me.lbl_Rekananevaluation_reviewdate.TabIndex = 0
        Me.lbl_Rekananevaluation_reviewdate.Text = "Review Date"
        Me.lbl_Rekananevaluation_reviewdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Rekananevaluation_qualitysystem
        '
        Me.lbl_Rekananevaluation_qualitysystem.Location = New System.Drawing.Point(131, 267)
        Me.lbl_Rekananevaluation_qualitysystem.Name = "lbl_Rekananevaluation_qualitysystem"
        Me.lbl_Rekananevaluation_qualitysystem.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Rekananevaluation_qualitysystem.TabIndex = 0
        Me.lbl_Rekananevaluation_qualitysystem.Text = "A. Quality System"
        Me.lbl_Rekananevaluation_qualitysystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Rekananevaluation_companyhistory
        '
        Me.lbl_Rekananevaluation_companyhistory.Location = New System.Drawing.Point(131, 321)
        Me.lbl_Rekananevaluation_companyhistory.Name = "lbl_Rekananevaluation_companyhistory"
        Me.lbl_Rekananevaluation_companyhistory.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Rekananevaluation_companyhistory.TabIndex = 0
        Me.lbl_Rekananevaluation_companyhistory.Text = "C. Company History"
        Me.lbl_Rekananevaluation_companyhistory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Rekananevaluation_pricequality
        '
        Me.lbl_Rekananevaluation_pricequality.Location = New System.Drawing.Point(131, 365)
        Me.lbl_Rekananevaluation_pricequality.Name = "lbl_Rekananevaluation_pricequality"
        Me.lbl_Rekananevaluation_pricequality.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Rekananevaluation_pricequality.TabIndex = 0
        Me.lbl_Rekananevaluation_pricequality.Text = "A. Price (Quality)"
        Me.lbl_Rekananevaluation_pricequality.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Rekananevaluation_pricenegotiation
        '
        Me.lbl_Rekananevaluation_pricenegotiation.Location = New System.Drawing.Point(131, 392)
        Me.lbl_Rekananevaluation_pricenegotiation.Name = "lbl_Rekananevaluation_pricenegotiation"
        Me.lbl_Rekananevaluation_pricenegotiation.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Rekananevaluation_pricenegotiation.TabIndex = 0
        Me.lbl_Rekananevaluation_pricenegotiation.Text = "B. Price (Negotiation)"
        Me.lbl_Rekananevaluation_pricenegotiation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Rekananevaluation_capability
        '
        Me.lbl_Rekananevaluation_capability.Location = New System.Drawing.Point(131, 195)
        Me.lbl_Rekananevaluation_capability.Name = "lbl_Rekananevaluation_capability"
        Me.lbl_Rekananevaluation_capability.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Rekananevaluation_capability.TabIndex = 0
        Me.lbl_Rekananevaluation_capability.Text = "Size of Company"
        Me.lbl_Rekananevaluation_capability.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Rekananevaluation_technicalability
        '
        Me.lbl_Rekananevaluation_technicalability.Location = New System.Drawing.Point(131, 294)
        Me.lbl_Rekananevaluation_technicalability.Name = "lbl_Rekananevaluation_technicalability"
        Me.lbl_Rekananevaluation_technicalability.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Rekananevaluation_technicalability.TabIndex = 0
        Me.lbl_Rekananevaluation_technicalability.Text = "B. Technical Ability"
        Me.lbl_Rekananevaluation_technicalability.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'obj_Rekananevaluation_createby
        '
        Me.obj_Rekananevaluation_createby.BackColor = System.Drawing.SystemColors.Control
        Me.obj_Rekananevaluation_createby.Enabled = False
        Me.obj_Rekananevaluation_createby.Location = New System.Drawing.Point(413, 22)
        Me.obj_Rekananevaluation_createby.Name = "obj_Rekananevaluation_createby"
        Me.obj_Rekananevaluation_createby.ReadOnly = True
        Me.obj_Rekananevaluation_createby.Size = New System.Drawing.Size(150, 20)
        Me.obj_Rekananevaluation_createby.TabIndex = 1
        '
        'lbl_Rekananevaluation_createby
        '
        Me.lbl_Rekananevaluation_createby.Enabled = False
        Me.lbl_Rekananevaluation_createby.Location = New System.Drawing.Point(332, 21)
        Me.lbl_Rekananevaluation_createby.Name = "lbl_Rekananevaluation_createby"
        Me.lbl_Rekananevaluation_createby.Size = New System.Drawing.Size(75, 13)
        Me.lbl_Rekananevaluation_createby.TabIndex = 0
        Me.lbl_Rekananevaluation_createby.Text = "Create By"
        Me.lbl_Rekananevaluation_createby.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Rekananevaluation_createdate
        '
        Me.obj_Rekananevaluation_createdate.BackColor = System.Drawing.SystemColors.Control
        Me.obj_Rekananevaluation_createdate.Enabled = False
        Me.obj_Rekananevaluation_createdate.Location = New System.Drawing.Point(413, 48)
        Me.obj_Rekananevaluation_createdate.Name = "obj_Rekananevaluation_createdate"
        Me.obj_Rekananevaluation_createdate.ReadOnly = True
        Me.obj_Rekananevaluation_createdate.Size = New System.Drawing.Size(150, 20)
        Me.obj_Rekananevaluation_createdate.TabIndex = 1
        '
        'lbl_Rekananevaluation_createdate
        '
        Me.lbl_Rekananevaluation_createdate.Enabled = False
        Me.lbl_Rekananevaluation_createdate.Location = New System.Drawing.Point(332, 47)
        Me.lbl_Rekananevaluation_createdate.Name = "lbl_Rekananevaluation_createdate"
        Me.lbl_Rekananevaluation_createdate.Size = New System.Drawing.Size(75, 13)
        Me.lbl_Rekananevaluation_createdate.TabIndex = 0
        Me.lbl_Rekananevaluation_createdate.Text = "Create Date"
        Me.lbl_Rekananevaluation_createdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Rowid
        '
        Me.obj_Rowid.BackColor = System.Drawing.SystemColors.Control
        Me.obj_Rowid.Enabled = False
        Me.obj_Rowid.Location = New System.Drawing.Point(413, 74)
        Me.obj_Rowid.Name = "obj_Rowid"
        Me.obj_Rowid.ReadOnly = True
        Me.obj_Rowid.Size = New System.Drawing.Size(150, 20)
        Me.obj_Rowid.TabIndex = 1
        '
        'lbl_Rowid
        '
        Me.lbl_Rowid.Enabled = False
        Me.lbl_Rowid.Location = New System.Drawing.Point(332, 73)
        Me.lbl_Rowid.Name = "lbl_Rowid"
        Me.lbl_Rowid.Size = New System.Drawing.Size(75, 13)
        Me.lbl_Rowid.TabIndex = 0
        Me.lbl_Rowid.Text = "Rowid"
        Me.lbl_Rowid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlDataFooter
        '
        Me.PnlDataFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlDataFooter.Location = New System.Drawing.Point(3, 471)
        Me.PnlDataFooter.Name = "PnlDataFooter"
        Me.PnlDataFooter.Size = New System.Drawing.Size(733, 14)
        Me.PnlDataFooter.TabIndex = 2
        '
        'btn_Rekanan_id
        '
        Me.btn_Rekanan_id.BackColor = System.Drawing.Color.White
        Me.btn_Rekanan_id.FlatAppearance.BorderSize = 0
        Me.btn_Rekanan_id.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Rekanan_id.Image = CType(resources.GetObject("btn_Rekanan_id.Image"), System.Drawing.Image)
        Me.btn_Rekanan_id.Location = New System.Drawing.Point(302, 99)
        Me.btn_Rekanan_id.Name = "btn_Rekanan_id"
        Me.btn_Rekanan_id.Size = New System.Drawing.Size(21, 20)
        Me.btn_Rekanan_id.TabIndex = 101
        Me.btn_Rekanan_id.UseVisualStyleBackColor = False
        '
        'obj_Rekanan_name
        '
        Me.obj_Rekanan_name.BackColor = System.Drawing.SystemColors.Window
        Me.obj_Rekanan_name.Location = New System.Drawing.Point(131, 99)
        Me.obj_Rekanan_name.Name = "obj_Rekanan_name"
        Me.obj_Rekanan_name.ReadOnly = True
        Me.obj_Rekanan_name.Size = New System.Drawing.Size(171, 20)
        Me.obj_Rekanan_name.TabIndex = 99
        '
        'lbl_Rekanan_id
        '
        Me.lbl_Rekanan_id.Location = New System.Drawing.Point(35, 102)
        Me.lbl_Rekanan_id.Name = "lbl_Rekanan_id"
        Me.lbl_Rekanan_id.Size = New System.Drawing.Size(84, 13)
        Me.lbl_Rekanan_id.TabIndex = 98
        Me.lbl_Rekanan_id.Text = "Rekanan"
        Me.lbl_Rekanan_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Rekanan_id
        '
        Me.obj_Rekanan_id.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_Rekanan_id.Location = New System.Drawing.Point(131, 99)
        Me.obj_Rekanan_id.Name = "obj_Rekanan_id"
        Me.obj_Rekanan_id.ReadOnly = True
        Me.obj_Rekanan_id.Size = New System.Drawing.Size(15, 20)
        Me.obj_Rekanan_id.TabIndex = 100
        '
        'uiMstERekanan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.ftabMain)
        Me.Name = "uiMstERekanan"
        Me.Controls.SetChildIndex(Me.ftabMain, 0)
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabMain.ResumeLayout(False)
        Me.ftabMain_List.ResumeLayout(False)
        Me.PnlDfMain.ResumeLayout(False)
        CType(Me.DgvMstRekananevaluation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDfFooter.ResumeLayout(False)
        Me.PnlDfFooter.PerformLayout()
        CType(Me.bnList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnList.ResumeLayout(False)
        Me.bnList.PerformLayout()
        Me.PnlDfSearch.ResumeLayout(False)
        Me.PnlDfSearch.PerformLayout()
        Me.ftabMain_Data.ResumeLayout(False)
        Me.PnlDataMaster.ResumeLayout(False)
        Me.PnlDataMaster.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ftabMain As FlatTabControl.FlatTabControl
    Friend WithEvents ftabMain_List As System.Windows.Forms.TabPage
    Friend WithEvents ftabMain_Data As System.Windows.Forms.TabPage
    Friend WithEvents PnlDfSearch As System.Windows.Forms.Panel
    Friend WithEvents PnlDfMain As System.Windows.Forms.Panel
    Friend WithEvents PnlDfFooter As System.Windows.Forms.Panel
    Friend WithEvents PnlDataMaster As System.Windows.Forms.Panel
    Friend WithEvents PnlDataFooter As System.Windows.Forms.Panel
    Friend WithEvents DgvMstRekananevaluation As System.Windows.Forms.DataGridView
    Friend WithEvents chkSearchChannel As System.Windows.Forms.CheckBox
    Friend WithEvents cboSearchChannel As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Rekananevaluation_id As System.Windows.Forms.Label
    Friend WithEvents obj_Rekananevaluation_id As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Rekananevaluation_reviewby As System.Windows.Forms.Label
    Friend WithEvents obj_Rekananevaluation_reviewby As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Rekananevaluation_reviewdate As System.Windows.Forms.Label
    Friend WithEvents lbl_Rekananevaluation_qualitysystem As System.Windows.Forms.Label
    Friend WithEvents lbl_Rekananevaluation_companyhistory As System.Windows.Forms.Label
    Friend WithEvents lbl_Rekananevaluation_pricequality As System.Windows.Forms.Label
    Friend WithEvents lbl_Rekananevaluation_pricenegotiation As System.Windows.Forms.Label
    Friend WithEvents lbl_Rekananevaluation_capability As System.Windows.Forms.Label
    Friend WithEvents lbl_Rekananevaluation_technicalability As System.Windows.Forms.Label
    Friend WithEvents lbl_Rekananevaluation_rating As System.Windows.Forms.Label
    Friend WithEvents obj_Rekananevaluation_rating As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Rekananevaluation_createby As System.Windows.Forms.Label
    Friend WithEvents obj_Rekananevaluation_createby As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Rekananevaluation_createdate As System.Windows.Forms.Label
    Friend WithEvents obj_Rekananevaluation_createdate As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Rowid As System.Windows.Forms.Label
    Friend WithEvents obj_Rowid As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents obj_Rekananevaluation_reviewdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents obj_Rekananevaluation_qualitysystem As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Rekananevaluation_companyhistory As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Rekananevaluation_pricenegotiation As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Rekananevaluation_pricequality As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Rekananevaluation_technicalability As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Rekananevaluation_sizecompany As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblPoint As System.Windows.Forms.Label
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents obj_Rekananevaluation_descr As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents obj_Rekananevaluation_timeline As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Rekananevaluation_timeline As System.Windows.Forms.Label
    Friend WithEvents bnList As System.Windows.Forms.BindingNavigator
    Friend WithEvents bntotalPages As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnpage As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents lbof As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbrow As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnrow As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btn_Rekanan_id As System.Windows.Forms.Button
    Friend WithEvents obj_Rekanan_name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Rekanan_id As System.Windows.Forms.Label
    Friend WithEvents obj_Rekanan_id As System.Windows.Forms.TextBox
End Class

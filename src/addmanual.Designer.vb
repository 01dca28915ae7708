<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class addmanual
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(addmanual))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpMainFlow = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel1 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tbSearchText = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.btnSearch = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnClearSearch = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.DungeonLabel6 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel2 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvCategory = New ReaLTaiizor.Controls.MaterialListView()
        Me.Category = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel3 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.lvChannels = New ReaLTaiizor.Controls.MaterialListView()
        Me.Channel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.flpStopTime = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel4 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker()
        Me.dtStartTime = New System.Windows.Forms.DateTimePicker()
        Me.flpStartTime = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel5 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.dtStopDate = New System.Windows.Forms.DateTimePicker()
        Me.dtStopTime = New System.Windows.Forms.DateTimePicker()
        Me.flpRepeat = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel10 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.DungeonLabel8 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.numDays = New System.Windows.Forms.NumericUpDown()
        Me.DungeonLabel9 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.DungeonLabel11 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.numRepeat = New System.Windows.Forms.NumericUpDown()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.DungeonLabel7 = New ReaLTaiizor.Controls.DungeonLabel()
        Me.tbProgName = New ReaLTaiizor.Controls.DungeonTextBox()
        Me.btnAddToSchedule = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.btnCloseForm = New ReaLTaiizor.Controls.HopeRoundButton()
        Me.tlpMain.SuspendLayout()
        Me.flpMainFlow.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.flpStopTime.SuspendLayout()
        Me.flpStartTime.SuspendLayout()
        Me.flpRepeat.SuspendLayout()
        CType(Me.numDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRepeat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.Controls.Add(Me.flpMainFlow, 1, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(1045, 565)
        Me.tlpMain.TabIndex = 0
        '
        'flpMainFlow
        '
        Me.flpMainFlow.Controls.Add(Me.FlowLayoutPanel1)
        Me.flpMainFlow.Controls.Add(Me.FlowLayoutPanel2)
        Me.flpMainFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpMainFlow.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpMainFlow.Location = New System.Drawing.Point(23, 23)
        Me.flpMainFlow.Name = "flpMainFlow"
        Me.flpMainFlow.Size = New System.Drawing.Size(999, 519)
        Me.flpMainFlow.TabIndex = 6
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.DungeonLabel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.tbSearchText)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSearch)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnClearSearch)
        Me.FlowLayoutPanel1.Controls.Add(Me.DungeonLabel6)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(910, 55)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'DungeonLabel1
        '
        Me.DungeonLabel1.AutoSize = True
        Me.DungeonLabel1.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel1.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel1.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel1.Name = "DungeonLabel1"
        Me.DungeonLabel1.Size = New System.Drawing.Size(115, 20)
        Me.DungeonLabel1.TabIndex = 1
        Me.DungeonLabel1.Text = "Channel Search"
        '
        'tbSearchText
        '
        Me.tbSearchText.BackColor = System.Drawing.Color.Transparent
        Me.tbSearchText.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbSearchText.EdgeColor = System.Drawing.Color.White
        Me.tbSearchText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbSearchText.ForeColor = System.Drawing.Color.DimGray
        Me.tbSearchText.Location = New System.Drawing.Point(124, 3)
        Me.tbSearchText.MaxLength = 32767
        Me.tbSearchText.Multiline = False
        Me.tbSearchText.Name = "tbSearchText"
        Me.tbSearchText.ReadOnly = False
        Me.tbSearchText.Size = New System.Drawing.Size(197, 26)
        Me.tbSearchText.TabIndex = 0
        Me.tbSearchText.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbSearchText.UseSystemPasswordChar = False
        '
        'btnSearch
        '
        Me.btnSearch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnSearch.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnSearch.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnSearch.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnSearch.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnSearch.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnSearch.Location = New System.Drawing.Point(327, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.Size = New System.Drawing.Size(107, 40)
        Me.btnSearch.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "Search"
        Me.btnSearch.TextColor = System.Drawing.Color.White
        Me.btnSearch.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnClearSearch
        '
        Me.btnClearSearch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnClearSearch.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnClearSearch.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnClearSearch.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClearSearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnClearSearch.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnClearSearch.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClearSearch.Location = New System.Drawing.Point(440, 3)
        Me.btnClearSearch.Name = "btnClearSearch"
        Me.btnClearSearch.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClearSearch.Size = New System.Drawing.Size(103, 40)
        Me.btnClearSearch.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnClearSearch.TabIndex = 3
        Me.btnClearSearch.Text = "Clear"
        Me.btnClearSearch.TextColor = System.Drawing.Color.White
        Me.btnClearSearch.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'DungeonLabel6
        '
        Me.DungeonLabel6.AutoSize = True
        Me.DungeonLabel6.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel6.Location = New System.Drawing.Point(95, 75)
        Me.DungeonLabel6.Margin = New System.Windows.Forms.Padding(95, 29, 3, 0)
        Me.DungeonLabel6.Name = "DungeonLabel6"
        Me.DungeonLabel6.Size = New System.Drawing.Size(290, 17)
        Me.DungeonLabel6.TabIndex = 5
        Me.DungeonLabel6.Text = "Remember - Recordings are always in UK Time"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.FlowLayoutPanel3)
        Me.FlowLayoutPanel2.Controls.Add(Me.FlowLayoutPanel4)
        Me.FlowLayoutPanel2.Controls.Add(Me.FlowLayoutPanel6)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnCloseForm)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 64)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(994, 447)
        Me.FlowLayoutPanel2.TabIndex = 3
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.DungeonLabel2)
        Me.FlowLayoutPanel3.Controls.Add(Me.lvCategory)
        Me.FlowLayoutPanel3.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(290, 390)
        Me.FlowLayoutPanel3.TabIndex = 0
        '
        'DungeonLabel2
        '
        Me.DungeonLabel2.AutoSize = True
        Me.DungeonLabel2.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel2.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel2.Name = "DungeonLabel2"
        Me.DungeonLabel2.Size = New System.Drawing.Size(72, 20)
        Me.DungeonLabel2.TabIndex = 2
        Me.DungeonLabel2.Text = "Category"
        '
        'lvCategory
        '
        Me.lvCategory.AutoSizeTable = False
        Me.lvCategory.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvCategory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvCategory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Category})
        Me.lvCategory.Depth = 0
        Me.lvCategory.FullRowSelect = True
        Me.lvCategory.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvCategory.Location = New System.Drawing.Point(3, 23)
        Me.lvCategory.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvCategory.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvCategory.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvCategory.MultiSelect = False
        Me.lvCategory.Name = "lvCategory"
        Me.lvCategory.OwnerDraw = True
        Me.lvCategory.Size = New System.Drawing.Size(275, 350)
        Me.lvCategory.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvCategory.TabIndex = 0
        Me.lvCategory.UseCompatibleStateImageBehavior = False
        Me.lvCategory.View = System.Windows.Forms.View.Details
        '
        'Category
        '
        Me.Category.Text = "Category"
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Controls.Add(Me.DungeonLabel3)
        Me.FlowLayoutPanel4.Controls.Add(Me.lvChannels)
        Me.FlowLayoutPanel4.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(299, 3)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(339, 390)
        Me.FlowLayoutPanel4.TabIndex = 1
        '
        'DungeonLabel3
        '
        Me.DungeonLabel3.AutoSize = True
        Me.DungeonLabel3.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel3.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel3.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel3.Name = "DungeonLabel3"
        Me.DungeonLabel3.Size = New System.Drawing.Size(65, 20)
        Me.DungeonLabel3.TabIndex = 2
        Me.DungeonLabel3.Text = "Channel"
        '
        'lvChannels
        '
        Me.lvChannels.AutoSizeTable = False
        Me.lvChannels.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvChannels.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvChannels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Channel})
        Me.lvChannels.Depth = 0
        Me.lvChannels.FullRowSelect = True
        Me.lvChannels.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvChannels.Location = New System.Drawing.Point(3, 23)
        Me.lvChannels.MinimumSize = New System.Drawing.Size(200, 100)
        Me.lvChannels.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.lvChannels.MouseState = ReaLTaiizor.Helper.MaterialDrawHelper.MaterialMouseState.OUT
        Me.lvChannels.MultiSelect = False
        Me.lvChannels.Name = "lvChannels"
        Me.lvChannels.OwnerDraw = True
        Me.lvChannels.Size = New System.Drawing.Size(324, 350)
        Me.lvChannels.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvChannels.TabIndex = 0
        Me.lvChannels.UseCompatibleStateImageBehavior = False
        Me.lvChannels.View = System.Windows.Forms.View.Details
        '
        'Channel
        '
        Me.Channel.Text = "Channel"
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.Controls.Add(Me.flpStopTime)
        Me.FlowLayoutPanel6.Controls.Add(Me.flpStartTime)
        Me.FlowLayoutPanel6.Controls.Add(Me.flpRepeat)
        Me.FlowLayoutPanel6.Controls.Add(Me.FlowLayoutPanel5)
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(644, 3)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(323, 335)
        Me.FlowLayoutPanel6.TabIndex = 5
        '
        'flpStopTime
        '
        Me.flpStopTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flpStopTime.Controls.Add(Me.DungeonLabel4)
        Me.flpStopTime.Controls.Add(Me.dtStartDate)
        Me.flpStopTime.Controls.Add(Me.dtStartTime)
        Me.flpStopTime.Location = New System.Drawing.Point(3, 3)
        Me.flpStopTime.Name = "flpStopTime"
        Me.flpStopTime.Size = New System.Drawing.Size(143, 101)
        Me.flpStopTime.TabIndex = 3
        '
        'DungeonLabel4
        '
        Me.DungeonLabel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel4.AutoSize = True
        Me.DungeonLabel4.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel4.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel4.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel4.Name = "DungeonLabel4"
        Me.DungeonLabel4.Size = New System.Drawing.Size(112, 20)
        Me.DungeonLabel4.TabIndex = 3
        Me.DungeonLabel4.Text = "Start Recording"
        Me.DungeonLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtStartDate
        '
        Me.dtStartDate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtStartDate.Location = New System.Drawing.Point(3, 23)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(117, 27)
        Me.dtStartDate.TabIndex = 5
        '
        'dtStartTime
        '
        Me.dtStartTime.CustomFormat = "HH:mm tt"
        Me.dtStartTime.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.dtStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartTime.Location = New System.Drawing.Point(3, 56)
        Me.dtStartTime.Name = "dtStartTime"
        Me.dtStartTime.ShowUpDown = True
        Me.dtStartTime.Size = New System.Drawing.Size(117, 27)
        Me.dtStartTime.TabIndex = 6
        '
        'flpStartTime
        '
        Me.flpStartTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flpStartTime.Controls.Add(Me.DungeonLabel5)
        Me.flpStartTime.Controls.Add(Me.dtStopDate)
        Me.flpStartTime.Controls.Add(Me.dtStopTime)
        Me.flpStartTime.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpStartTime.Location = New System.Drawing.Point(152, 3)
        Me.flpStartTime.Name = "flpStartTime"
        Me.flpStartTime.Size = New System.Drawing.Size(141, 101)
        Me.flpStartTime.TabIndex = 2
        '
        'DungeonLabel5
        '
        Me.DungeonLabel5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel5.AutoSize = True
        Me.DungeonLabel5.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel5.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel5.Location = New System.Drawing.Point(5, 0)
        Me.DungeonLabel5.Name = "DungeonLabel5"
        Me.DungeonLabel5.Size = New System.Drawing.Size(112, 20)
        Me.DungeonLabel5.TabIndex = 4
        Me.DungeonLabel5.Text = "Stop Recording"
        Me.DungeonLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtStopDate
        '
        Me.dtStopDate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.dtStopDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtStopDate.Location = New System.Drawing.Point(3, 23)
        Me.dtStopDate.Name = "dtStopDate"
        Me.dtStopDate.Size = New System.Drawing.Size(117, 27)
        Me.dtStopDate.TabIndex = 7
        '
        'dtStopTime
        '
        Me.dtStopTime.CustomFormat = "HH:mm tt"
        Me.dtStopTime.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.dtStopTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStopTime.Location = New System.Drawing.Point(3, 56)
        Me.dtStopTime.Name = "dtStopTime"
        Me.dtStopTime.ShowUpDown = True
        Me.dtStopTime.Size = New System.Drawing.Size(117, 27)
        Me.dtStopTime.TabIndex = 8
        '
        'flpRepeat
        '
        Me.flpRepeat.Controls.Add(Me.DungeonLabel10)
        Me.flpRepeat.Controls.Add(Me.DungeonLabel8)
        Me.flpRepeat.Controls.Add(Me.numDays)
        Me.flpRepeat.Controls.Add(Me.DungeonLabel9)
        Me.flpRepeat.Controls.Add(Me.DungeonLabel11)
        Me.flpRepeat.Controls.Add(Me.numRepeat)
        Me.flpRepeat.Location = New System.Drawing.Point(3, 110)
        Me.flpRepeat.Name = "flpRepeat"
        Me.flpRepeat.Size = New System.Drawing.Size(290, 112)
        Me.flpRepeat.TabIndex = 5
        '
        'DungeonLabel10
        '
        Me.DungeonLabel10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel10.AutoSize = True
        Me.DungeonLabel10.BackColor = System.Drawing.Color.Transparent
        Me.flpRepeat.SetFlowBreak(Me.DungeonLabel10, True)
        Me.DungeonLabel10.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel10.Location = New System.Drawing.Point(3, 3)
        Me.DungeonLabel10.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.DungeonLabel10.Name = "DungeonLabel10"
        Me.DungeonLabel10.Size = New System.Drawing.Size(162, 20)
        Me.DungeonLabel10.TabIndex = 7
        Me.DungeonLabel10.Text = "REPEAT RECORDINGS"
        Me.DungeonLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DungeonLabel8
        '
        Me.DungeonLabel8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel8.AutoSize = True
        Me.DungeonLabel8.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel8.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel8.Location = New System.Drawing.Point(32, 29)
        Me.DungeonLabel8.Margin = New System.Windows.Forms.Padding(32, 3, 3, 0)
        Me.DungeonLabel8.Name = "DungeonLabel8"
        Me.DungeonLabel8.Size = New System.Drawing.Size(95, 20)
        Me.DungeonLabel8.TabIndex = 4
        Me.DungeonLabel8.Text = "Repeat every"
        Me.DungeonLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numDays
        '
        Me.numDays.Location = New System.Drawing.Point(133, 26)
        Me.numDays.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.numDays.Name = "numDays"
        Me.numDays.Size = New System.Drawing.Size(38, 23)
        Me.numDays.TabIndex = 10
        '
        'DungeonLabel9
        '
        Me.DungeonLabel9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel9.AutoSize = True
        Me.DungeonLabel9.BackColor = System.Drawing.Color.Transparent
        Me.flpRepeat.SetFlowBreak(Me.DungeonLabel9, True)
        Me.DungeonLabel9.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel9.Location = New System.Drawing.Point(177, 29)
        Me.DungeonLabel9.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.DungeonLabel9.Name = "DungeonLabel9"
        Me.DungeonLabel9.Size = New System.Drawing.Size(39, 20)
        Me.DungeonLabel9.TabIndex = 6
        Me.DungeonLabel9.Text = "days"
        Me.DungeonLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DungeonLabel11
        '
        Me.DungeonLabel11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DungeonLabel11.AutoSize = True
        Me.DungeonLabel11.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel11.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel11.Location = New System.Drawing.Point(3, 58)
        Me.DungeonLabel11.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.DungeonLabel11.Name = "DungeonLabel11"
        Me.DungeonLabel11.Size = New System.Drawing.Size(127, 20)
        Me.DungeonLabel11.TabIndex = 8
        Me.DungeonLabel11.Text = "How many times?"
        Me.DungeonLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numRepeat
        '
        Me.numRepeat.Location = New System.Drawing.Point(136, 55)
        Me.numRepeat.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numRepeat.Name = "numRepeat"
        Me.numRepeat.Size = New System.Drawing.Size(35, 23)
        Me.numRepeat.TabIndex = 11
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.Controls.Add(Me.DungeonLabel7)
        Me.FlowLayoutPanel5.Controls.Add(Me.tbProgName)
        Me.FlowLayoutPanel5.Controls.Add(Me.btnAddToSchedule)
        Me.FlowLayoutPanel5.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(3, 228)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(304, 101)
        Me.FlowLayoutPanel5.TabIndex = 4
        '
        'DungeonLabel7
        '
        Me.DungeonLabel7.AutoSize = True
        Me.DungeonLabel7.BackColor = System.Drawing.Color.Transparent
        Me.DungeonLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DungeonLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.DungeonLabel7.Location = New System.Drawing.Point(3, 0)
        Me.DungeonLabel7.Name = "DungeonLabel7"
        Me.DungeonLabel7.Size = New System.Drawing.Size(139, 13)
        Me.DungeonLabel7.TabIndex = 6
        Me.DungeonLabel7.Text = "Programme Name (Optional)"
        '
        'tbProgName
        '
        Me.tbProgName.BackColor = System.Drawing.Color.Transparent
        Me.tbProgName.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.tbProgName.EdgeColor = System.Drawing.Color.White
        Me.tbProgName.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.tbProgName.ForeColor = System.Drawing.Color.DimGray
        Me.tbProgName.Location = New System.Drawing.Point(3, 16)
        Me.tbProgName.MaxLength = 50
        Me.tbProgName.Multiline = False
        Me.tbProgName.Name = "tbProgName"
        Me.tbProgName.ReadOnly = False
        Me.tbProgName.Size = New System.Drawing.Size(287, 26)
        Me.tbProgName.TabIndex = 5
        Me.tbProgName.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.tbProgName.UseSystemPasswordChar = False
        '
        'btnAddToSchedule
        '
        Me.btnAddToSchedule.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnAddToSchedule.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnAddToSchedule.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAddToSchedule.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAddToSchedule.Enabled = False
        Me.btnAddToSchedule.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnAddToSchedule.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnAddToSchedule.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnAddToSchedule.Location = New System.Drawing.Point(3, 48)
        Me.btnAddToSchedule.Name = "btnAddToSchedule"
        Me.btnAddToSchedule.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAddToSchedule.Size = New System.Drawing.Size(149, 40)
        Me.btnAddToSchedule.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnAddToSchedule.TabIndex = 0
        Me.btnAddToSchedule.Text = "Add Schedule"
        Me.btnAddToSchedule.TextColor = System.Drawing.Color.White
        Me.btnAddToSchedule.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'btnCloseForm
        '
        Me.btnCloseForm.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnCloseForm.ButtonType = ReaLTaiizor.Util.HopeButtonType.Primary
        Me.btnCloseForm.DangerColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCloseForm.DefaultColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCloseForm.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnCloseForm.HoverTextColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnCloseForm.InfoColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCloseForm.Location = New System.Drawing.Point(3, 399)
        Me.btnCloseForm.Name = "btnCloseForm"
        Me.btnCloseForm.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCloseForm.Size = New System.Drawing.Size(95, 40)
        Me.btnCloseForm.SuccessColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.btnCloseForm.TabIndex = 1
        Me.btnCloseForm.Text = "Close"
        Me.btnCloseForm.TextColor = System.Drawing.Color.White
        Me.btnCloseForm.WarningColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'addmanual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(1045, 565)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "addmanual"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Manual Recording"
        Me.tlpMain.ResumeLayout(False)
        Me.flpMainFlow.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel4.PerformLayout()
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.flpStopTime.ResumeLayout(False)
        Me.flpStopTime.PerformLayout()
        Me.flpStartTime.ResumeLayout(False)
        Me.flpStartTime.PerformLayout()
        Me.flpRepeat.ResumeLayout(False)
        Me.flpRepeat.PerformLayout()
        CType(Me.numDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRepeat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As TableLayoutPanel
    Friend WithEvents flpMainFlow As FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents DungeonLabel1 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbSearchText As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents btnSearch As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnClearSearch As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents DungeonLabel6 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel3 As FlowLayoutPanel
    Friend WithEvents DungeonLabel2 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvCategory As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents Category As ColumnHeader
    Friend WithEvents FlowLayoutPanel4 As FlowLayoutPanel
    Friend WithEvents DungeonLabel3 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents lvChannels As ReaLTaiizor.Controls.MaterialListView
    Friend WithEvents Channel As ColumnHeader
    Friend WithEvents FlowLayoutPanel6 As FlowLayoutPanel
    Friend WithEvents flpStopTime As FlowLayoutPanel
    Friend WithEvents DungeonLabel4 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents dtStartDate As DateTimePicker
    Friend WithEvents dtStartTime As DateTimePicker
    Friend WithEvents flpStartTime As FlowLayoutPanel
    Friend WithEvents DungeonLabel5 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents dtStopDate As DateTimePicker
    Friend WithEvents dtStopTime As DateTimePicker
    Friend WithEvents flpRepeat As FlowLayoutPanel
    Friend WithEvents DungeonLabel10 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel8 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents numDays As NumericUpDown
    Friend WithEvents DungeonLabel9 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents DungeonLabel11 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents numRepeat As NumericUpDown
    Friend WithEvents FlowLayoutPanel5 As FlowLayoutPanel
    Friend WithEvents DungeonLabel7 As ReaLTaiizor.Controls.DungeonLabel
    Friend WithEvents tbProgName As ReaLTaiizor.Controls.DungeonTextBox
    Friend WithEvents btnAddToSchedule As ReaLTaiizor.Controls.HopeRoundButton
    Friend WithEvents btnCloseForm As ReaLTaiizor.Controls.HopeRoundButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form 分離が Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CarTypeIDLabel As System.Windows.Forms.Label
        Dim DateSeenLabel As System.Windows.Forms.Label
        Dim YearLabel As System.Windows.Forms.Label
        Dim PriceLabel As System.Windows.Forms.Label
        Dim CylinderLabel As System.Windows.Forms.Label
        Dim HPLabel As System.Windows.Forms.Label
        Dim URLLabel As System.Windows.Forms.Label
        Dim EPGCityLabel As System.Windows.Forms.Label
        Dim EPGHighwayLabel As System.Windows.Forms.Label
        Dim NotesLabel As System.Windows.Forms.Label
        Dim MakeIDLabel As System.Windows.Forms.Label
        Dim ColorIDLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.CarTrackerDataSet = New CarTracker.CarTrackerDataSet()
        Me.ListingBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ListingTableAdapter = New CarTracker.CarTrackerDataSetTableAdapters.ListingTableAdapter()
        Me.ListingBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ListingBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ColorBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MakeIDComboBox = New System.Windows.Forms.ComboBox()
        Me.MakeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CarTypeIDComboBox = New System.Windows.Forms.ComboBox()
        Me.CarTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DateSeenDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.YearTextBox = New System.Windows.Forms.TextBox()
        Me.PriceTextBox = New System.Windows.Forms.TextBox()
        Me.CylinderTextBox = New System.Windows.Forms.TextBox()
        Me.HPTextBox = New System.Windows.Forms.TextBox()
        Me.URLTextBox = New System.Windows.Forms.TextBox()
        Me.EPGCityTextBox = New System.Windows.Forms.TextBox()
        Me.EPGHighwayTextBox = New System.Windows.Forms.TextBox()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.ColorTableAdapter = New CarTracker.CarTrackerDataSetTableAdapters.ColorTableAdapter()
        Me.MakeTableAdapter = New CarTracker.CarTrackerDataSetTableAdapters.MakeTableAdapter()
        Me.CarTypeTableAdapter = New CarTracker.CarTrackerDataSetTableAdapters.CarTypeTableAdapter()
        Me.FillByColorNameToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ColornameToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ColornameToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.FillByColorNameToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.ColorIDComboBox = New System.Windows.Forms.ComboBox()
        Me.FillByCarTypeNameToolStrip = New System.Windows.Forms.ToolStrip()
        Me.CartypenameToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.CartypenameToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.FillByCarTypeNameToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FillByMakeNameToolStrip = New System.Windows.Forms.ToolStrip()
        Me.MakenameToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.MakenameToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.FillByMakeNameToolStripButton = New System.Windows.Forms.ToolStripButton()
        CarTypeIDLabel = New System.Windows.Forms.Label()
        DateSeenLabel = New System.Windows.Forms.Label()
        YearLabel = New System.Windows.Forms.Label()
        PriceLabel = New System.Windows.Forms.Label()
        CylinderLabel = New System.Windows.Forms.Label()
        HPLabel = New System.Windows.Forms.Label()
        URLLabel = New System.Windows.Forms.Label()
        EPGCityLabel = New System.Windows.Forms.Label()
        EPGHighwayLabel = New System.Windows.Forms.Label()
        NotesLabel = New System.Windows.Forms.Label()
        MakeIDLabel = New System.Windows.Forms.Label()
        ColorIDLabel = New System.Windows.Forms.Label()
        CType(Me.CarTrackerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListingBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListingBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ListingBindingNavigator.SuspendLayout()
        CType(Me.ColorBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MakeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CarTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FillByColorNameToolStrip.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.FillByCarTypeNameToolStrip.SuspendLayout()
        Me.FillByMakeNameToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'CarTypeIDLabel
        '
        CarTypeIDLabel.AutoSize = True
        CarTypeIDLabel.Location = New System.Drawing.Point(517, 45)
        CarTypeIDLabel.Name = "CarTypeIDLabel"
        CarTypeIDLabel.Size = New System.Drawing.Size(53, 13)
        CarTypeIDLabel.TabIndex = 7
        CarTypeIDLabel.Text = "車種 :"
        '
        'DateSeenLabel
        '
        DateSeenLabel.AutoSize = True
        DateSeenLabel.Location = New System.Drawing.Point(12, 91)
        DateSeenLabel.Name = "DateSeenLabel"
        DateSeenLabel.Size = New System.Drawing.Size(61, 13)
        DateSeenLabel.TabIndex = 9
        DateSeenLabel.Text = "観察日 :"
        '
        'YearLabel
        '
        YearLabel.AutoSize = True
        YearLabel.Location = New System.Drawing.Point(12, 129)
        YearLabel.Name = "YearLabel"
        YearLabel.Size = New System.Drawing.Size(32, 13)
        YearLabel.TabIndex = 11
        YearLabel.Text = "年式 :"
        '
        'PriceLabel
        '
        PriceLabel.AutoSize = True
        PriceLabel.Location = New System.Drawing.Point(187, 129)
        PriceLabel.Name = "PriceLabel"
        PriceLabel.Size = New System.Drawing.Size(34, 13)
        PriceLabel.TabIndex = 13
        PriceLabel.Text = "価格 :"
        '
        'CylinderLabel
        '
        CylinderLabel.AutoSize = True
        CylinderLabel.Location = New System.Drawing.Point(12, 159)
        CylinderLabel.Name = "CylinderLabel"
        CylinderLabel.Size = New System.Drawing.Size(47, 13)
        CylinderLabel.TabIndex = 15
        CylinderLabel.Text = "気筒数 :"
        '
        'HPLabel
        '
        HPLabel.AutoSize = True
        HPLabel.Location = New System.Drawing.Point(187, 159)
        HPLabel.Name = "HPLabel"
        HPLabel.Size = New System.Drawing.Size(25, 13)
        HPLabel.TabIndex = 17
        HPLabel.Text = "馬力 :"
        '
        'URLLabel
        '
        URLLabel.AutoSize = True
        URLLabel.Location = New System.Drawing.Point(310, 91)
        URLLabel.Name = "URLLabel"
        URLLabel.Size = New System.Drawing.Size(32, 13)
        URLLabel.TabIndex = 19
        URLLabel.Text = "URL :"
        '
        'EPGCityLabel
        '
        EPGCityLabel.AutoSize = True
        EPGCityLabel.Location = New System.Drawing.Point(12, 192)
        EPGCityLabel.Name = "EPGCityLabel"
        EPGCityLabel.Size = New System.Drawing.Size(52, 13)
        EPGCityLabel.TabIndex = 21
        EPGCityLabel.Text = "燃費 市街 :"
        '
        'EPGHighwayLabel
        '
        EPGHighwayLabel.AutoSize = True
        EPGHighwayLabel.Location = New System.Drawing.Point(12, 224)
        EPGHighwayLabel.Name = "EPGHighwayLabel"
        EPGHighwayLabel.Size = New System.Drawing.Size(76, 13)
        EPGHighwayLabel.TabIndex = 23
        EPGHighwayLabel.Text = "燃費 高速 :"
        '
        'NotesLabel
        '
        NotesLabel.AutoSize = True
        NotesLabel.Location = New System.Drawing.Point(187, 192)
        NotesLabel.Name = "NotesLabel"
        NotesLabel.Size = New System.Drawing.Size(38, 13)
        NotesLabel.TabIndex = 25
        NotesLabel.Text = "備考 :"
        '
        'MakeIDLabel
        '
        MakeIDLabel.AutoSize = True
        MakeIDLabel.Location = New System.Drawing.Point(267, 45)
        MakeIDLabel.Name = "MakeIDLabel"
        MakeIDLabel.Size = New System.Drawing.Size(37, 13)
        MakeIDLabel.TabIndex = 5
        MakeIDLabel.Text = "モデル :"
        '
        'ColorIDLabel
        '
        ColorIDLabel.AutoSize = True
        ColorIDLabel.Location = New System.Drawing.Point(12, 45)
        ColorIDLabel.Name = "ColorIDLabel"
        ColorIDLabel.Size = New System.Drawing.Size(34, 13)
        ColorIDLabel.TabIndex = 3
        ColorIDLabel.Text = "カラー :"
        '
        'CarTrackerDataSet
        '
        Me.CarTrackerDataSet.DataSetName = "CarTrackerDataSet"
        Me.CarTrackerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ListingBindingSource
        '
        Me.ListingBindingSource.DataMember = "Listing"
        Me.ListingBindingSource.DataSource = Me.CarTrackerDataSet
        '
        'ListingTableAdapter
        '
        Me.ListingTableAdapter.ClearBeforeFill = True
        '
        'ListingBindingNavigator
        '
        Me.ListingBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.ListingBindingNavigator.BindingSource = Me.ListingBindingSource
        Me.ListingBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.ListingBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.ListingBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.ListingBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.ListingBindingNavigatorSaveItem})
        Me.ListingBindingNavigator.Location = New System.Drawing.Point(3, 0)
        Me.ListingBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.ListingBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.ListingBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.ListingBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.ListingBindingNavigator.Name = "ListingBindingNavigator"
        Me.ListingBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.ListingBindingNavigator.Size = New System.Drawing.Size(279, 25)
        Me.ListingBindingNavigator.TabIndex = 0
        Me.ListingBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "新規を追加"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(36, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "全項目数"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "削除"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "最初へ移動"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "前へ移動"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "現在の位置"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "次へ移動"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "最後へ移動"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ListingBindingNavigatorSaveItem
        '
        Me.ListingBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ListingBindingNavigatorSaveItem.Image = CType(resources.GetObject("ListingBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.ListingBindingNavigatorSaveItem.Name = "ListingBindingNavigatorSaveItem"
        Me.ListingBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.ListingBindingNavigatorSaveItem.Text = "データを保存"
        '
        'ColorBindingSource
        '
        Me.ColorBindingSource.DataMember = "Color"
        Me.ColorBindingSource.DataSource = Me.CarTrackerDataSet
        '
        'MakeIDComboBox
        '
        Me.MakeIDComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ListingBindingSource, "MakeID", True))
        Me.MakeIDComboBox.DataSource = Me.MakeBindingSource
        Me.MakeIDComboBox.DisplayMember = "MakeName"
        Me.MakeIDComboBox.FormattingEnabled = True
        Me.MakeIDComboBox.Location = New System.Drawing.Point(308, 42)
        Me.MakeIDComboBox.Name = "MakeIDComboBox"
        Me.MakeIDComboBox.Size = New System.Drawing.Size(200, 21)
        Me.MakeIDComboBox.TabIndex = 6
        Me.MakeIDComboBox.ValueMember = "MakeID"
        '
        'MakeBindingSource
        '
        Me.MakeBindingSource.DataMember = "Make"
        Me.MakeBindingSource.DataSource = Me.CarTrackerDataSet
        '
        'CarTypeIDComboBox
        '
        Me.CarTypeIDComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ListingBindingSource, "CarTypeID", True))
        Me.CarTypeIDComboBox.DataSource = Me.CarTypeBindingSource
        Me.CarTypeIDComboBox.DisplayMember = "CarTypeName"
        Me.CarTypeIDComboBox.FormattingEnabled = True
        Me.CarTypeIDComboBox.Location = New System.Drawing.Point(574, 42)
        Me.CarTypeIDComboBox.Name = "CarTypeIDComboBox"
        Me.CarTypeIDComboBox.Size = New System.Drawing.Size(200, 21)
        Me.CarTypeIDComboBox.TabIndex = 8
        Me.CarTypeIDComboBox.ValueMember = "CarTypeID"
        '
        'CarTypeBindingSource
        '
        Me.CarTypeBindingSource.DataMember = "CarType"
        Me.CarTypeBindingSource.DataSource = Me.CarTrackerDataSet
        '
        'DateSeenDateTimePicker
        '
        Me.DateSeenDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ListingBindingSource, "DateSeen", True))
        Me.DateSeenDateTimePicker.Location = New System.Drawing.Point(96, 87)
        Me.DateSeenDateTimePicker.Name = "DateSeenDateTimePicker"
        Me.DateSeenDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.DateSeenDateTimePicker.TabIndex = 10
        '
        'YearTextBox
        '
        Me.YearTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListingBindingSource, "Year", True))
        Me.YearTextBox.Location = New System.Drawing.Point(96, 126)
        Me.YearTextBox.Name = "YearTextBox"
        Me.YearTextBox.Size = New System.Drawing.Size(65, 20)
        Me.YearTextBox.TabIndex = 12
        '
        'PriceTextBox
        '
        Me.PriceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListingBindingSource, "Price", True))
        Me.PriceTextBox.Location = New System.Drawing.Point(227, 126)
        Me.PriceTextBox.Name = "PriceTextBox"
        Me.PriceTextBox.Size = New System.Drawing.Size(77, 20)
        Me.PriceTextBox.TabIndex = 14
        '
        'CylinderTextBox
        '
        Me.CylinderTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListingBindingSource, "Cylinder", True))
        Me.CylinderTextBox.Location = New System.Drawing.Point(96, 156)
        Me.CylinderTextBox.Name = "CylinderTextBox"
        Me.CylinderTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CylinderTextBox.TabIndex = 16
        '
        'HPTextBox
        '
        Me.HPTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListingBindingSource, "HP", True))
        Me.HPTextBox.Location = New System.Drawing.Point(227, 156)
        Me.HPTextBox.Name = "HPTextBox"
        Me.HPTextBox.Size = New System.Drawing.Size(52, 20)
        Me.HPTextBox.TabIndex = 18
        '
        'URLTextBox
        '
        Me.URLTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListingBindingSource, "URL", True))
        Me.URLTextBox.Location = New System.Drawing.Point(348, 88)
        Me.URLTextBox.Name = "URLTextBox"
        Me.URLTextBox.Size = New System.Drawing.Size(426, 20)
        Me.URLTextBox.TabIndex = 20
        '
        'EPGCityTextBox
        '
        Me.EPGCityTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListingBindingSource, "EPGCity", True))
        Me.EPGCityTextBox.Location = New System.Drawing.Point(96, 189)
        Me.EPGCityTextBox.Name = "EPGCityTextBox"
        Me.EPGCityTextBox.Size = New System.Drawing.Size(47, 20)
        Me.EPGCityTextBox.TabIndex = 22
        '
        'EPGHighwayTextBox
        '
        Me.EPGHighwayTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListingBindingSource, "EPGHighway", True))
        Me.EPGHighwayTextBox.Location = New System.Drawing.Point(96, 221)
        Me.EPGHighwayTextBox.Name = "EPGHighwayTextBox"
        Me.EPGHighwayTextBox.Size = New System.Drawing.Size(47, 20)
        Me.EPGHighwayTextBox.TabIndex = 24
        '
        'NotesTextBox
        '
        Me.NotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListingBindingSource, "Notes", True))
        Me.NotesTextBox.Location = New System.Drawing.Point(190, 208)
        Me.NotesTextBox.MaxLength = 250
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Size = New System.Drawing.Size(250, 50)
        Me.NotesTextBox.TabIndex = 26
        '
        'ColorTableAdapter
        '
        Me.ColorTableAdapter.ClearBeforeFill = True
        '
        'MakeTableAdapter
        '
        Me.MakeTableAdapter.ClearBeforeFill = True
        '
        'CarTypeTableAdapter
        '
        Me.CarTypeTableAdapter.ClearBeforeFill = True
        '
        'FillByColorNameToolStrip
        '
        Me.FillByColorNameToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.FillByColorNameToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColornameToolStripLabel, Me.ColornameToolStripTextBox, Me.FillByColorNameToolStripButton})
        Me.FillByColorNameToolStrip.Location = New System.Drawing.Point(294, 25)
        Me.FillByColorNameToolStrip.Name = "FillByColorNameToolStrip"
        Me.FillByColorNameToolStrip.Size = New System.Drawing.Size(292, 25)
        Me.FillByColorNameToolStrip.TabIndex = 27
        Me.FillByColorNameToolStrip.Text = "FillByColorNameToolStrip"
        '
        'ColornameToolStripLabel
        '
        Me.ColornameToolStripLabel.Name = "ColornameToolStripLabel"
        Me.ColornameToolStripLabel.Size = New System.Drawing.Size(60, 22)
        Me.ColornameToolStripLabel.Text = "カラー名 :"
        '
        'ColornameToolStripTextBox
        '
        Me.ColornameToolStripTextBox.Name = "ColornameToolStripTextBox"
        Me.ColornameToolStripTextBox.Size = New System.Drawing.Size(100, 25)
        '
        'FillByColorNameToolStripButton
        '
        Me.FillByColorNameToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FillByColorNameToolStripButton.Name = "FillByColorNameToolStripButton"
        Me.FillByColorNameToolStripButton.Size = New System.Drawing.Size(87, 22)
        Me.FillByColorNameToolStripButton.Text = "FillByColorName"
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(ColorIDLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ColorIDComboBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(MakeIDLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.MakeIDComboBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(CarTypeIDLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.CarTypeIDComboBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(DateSeenLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.DateSeenDateTimePicker)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(YearLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.YearTextBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(PriceLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.PriceTextBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(CylinderLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.CylinderTextBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(HPLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.HPTextBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(URLLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.URLTextBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(EPGCityLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.EPGCityTextBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(EPGHighwayLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.EPGHighwayTextBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(NotesLabel)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.NotesTextBox)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(823, 291)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(823, 341)
        Me.ToolStripContainer1.TabIndex = 28
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ListingBindingNavigator)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.FillByCarTypeNameToolStrip)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.FillByMakeNameToolStrip)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.FillByColorNameToolStrip)
        '
        'ColorIDComboBox
        '
        Me.ColorIDComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ListingBindingSource, "ColorID", True))
        Me.ColorIDComboBox.DataSource = Me.ColorBindingSource
        Me.ColorIDComboBox.DisplayMember = "ColorName"
        Me.ColorIDComboBox.FormattingEnabled = True
        Me.ColorIDComboBox.Location = New System.Drawing.Point(96, 42)
        Me.ColorIDComboBox.Name = "ColorIDComboBox"
        Me.ColorIDComboBox.Size = New System.Drawing.Size(159, 21)
        Me.ColorIDComboBox.TabIndex = 4
        Me.ColorIDComboBox.ValueMember = "ColorID"
        '
        'FillByCarTypeNameToolStrip
        '
        Me.FillByCarTypeNameToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.FillByCarTypeNameToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CartypenameToolStripLabel, Me.CartypenameToolStripTextBox, Me.FillByCarTypeNameToolStripButton})
        Me.FillByCarTypeNameToolStrip.Location = New System.Drawing.Point(3, 25)
        Me.FillByCarTypeNameToolStrip.Name = "FillByCarTypeNameToolStrip"
        Me.FillByCarTypeNameToolStrip.Size = New System.Drawing.Size(291, 25)
        Me.FillByCarTypeNameToolStrip.TabIndex = 29
        Me.FillByCarTypeNameToolStrip.Text = "FillByCarTypeNameToolStrip"
        '
        'CartypenameToolStripLabel
        '
        Me.CartypenameToolStripLabel.Name = "CartypenameToolStripLabel"
        Me.CartypenameToolStripLabel.Size = New System.Drawing.Size(74, 22)
        Me.CartypenameToolStripLabel.Text = "cartypename:"
        '
        'CartypenameToolStripTextBox
        '
        Me.CartypenameToolStripTextBox.Name = "CartypenameToolStripTextBox"
        Me.CartypenameToolStripTextBox.Size = New System.Drawing.Size(100, 25)
        '
        'FillByCarTypeNameToolStripButton
        '
        Me.FillByCarTypeNameToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FillByCarTypeNameToolStripButton.Name = "FillByCarTypeNameToolStripButton"
        Me.FillByCarTypeNameToolStripButton.Size = New System.Drawing.Size(103, 22)
        Me.FillByCarTypeNameToolStripButton.Text = "FillByCarTypeName"
        '
        'FillByMakeNameToolStrip
        '
        Me.FillByMakeNameToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.FillByMakeNameToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MakenameToolStripLabel, Me.MakenameToolStripTextBox, Me.FillByMakeNameToolStripButton})
        Me.FillByMakeNameToolStrip.Location = New System.Drawing.Point(586, 25)
        Me.FillByMakeNameToolStrip.Name = "FillByMakeNameToolStrip"
        Me.FillByMakeNameToolStrip.Size = New System.Drawing.Size(237, 25)
        Me.FillByMakeNameToolStrip.TabIndex = 29
        Me.FillByMakeNameToolStrip.Text = "FillByMakeNameToolStrip"
        '
        'MakenameToolStripLabel
        '
        Me.MakenameToolStripLabel.Name = "MakenameToolStripLabel"
        Me.MakenameToolStripLabel.Size = New System.Drawing.Size(62, 22)
        Me.MakenameToolStripLabel.Text = "makename:"
        '
        'MakenameToolStripTextBox
        '
        Me.MakenameToolStripTextBox.Name = "MakenameToolStripTextBox"
        Me.MakenameToolStripTextBox.Size = New System.Drawing.Size(100, 25)
        '
        'FillByMakeNameToolStripButton
        '
        Me.FillByMakeNameToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FillByMakeNameToolStripButton.Name = "FillByMakeNameToolStripButton"
        Me.FillByMakeNameToolStripButton.Size = New System.Drawing.Size(87, 22)
        Me.FillByMakeNameToolStripButton.Text = "FillByMakeName"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Highlight
        Me.ClientSize = New System.Drawing.Size(823, 341)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Name = "Main"
        Me.Text = "Car Tracker"
        CType(Me.CarTrackerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListingBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListingBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListingBindingNavigator.ResumeLayout(False)
        Me.ListingBindingNavigator.PerformLayout()
        CType(Me.ColorBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MakeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CarTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FillByColorNameToolStrip.ResumeLayout(False)
        Me.FillByColorNameToolStrip.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.FillByCarTypeNameToolStrip.ResumeLayout(False)
        Me.FillByCarTypeNameToolStrip.PerformLayout()
        Me.FillByMakeNameToolStrip.ResumeLayout(False)
        Me.FillByMakeNameToolStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CarTrackerDataSet As CarTracker.CarTrackerDataSet
    Friend WithEvents ListingBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ListingTableAdapter As CarTracker.CarTrackerDataSetTableAdapters.ListingTableAdapter
    Friend WithEvents ListingBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListingBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents MakeIDComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CarTypeIDComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DateSeenDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents YearTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CylinderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HPTextBox As System.Windows.Forms.TextBox
    Friend WithEvents URLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EPGCityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EPGHighwayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ColorBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ColorTableAdapter As CarTracker.CarTrackerDataSetTableAdapters.ColorTableAdapter
    Friend WithEvents MakeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MakeTableAdapter As CarTracker.CarTrackerDataSetTableAdapters.MakeTableAdapter
    Friend WithEvents CarTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CarTypeTableAdapter As CarTracker.CarTrackerDataSetTableAdapters.CarTypeTableAdapter
    Friend WithEvents FillByColorNameToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ColornameToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ColornameToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents FillByColorNameToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents FillByCarTypeNameToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents CartypenameToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents CartypenameToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents FillByCarTypeNameToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FillByMakeNameToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents MakenameToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MakenameToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents FillByMakeNameToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorIDComboBox As System.Windows.Forms.ComboBox

End Class

Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' InitializeComponent builds the seven tabs, their grids and bindings, the preference navigation
    ''' pane, the context menu and the toolbar. The debugger steps over it instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        ' The BindingSources, TabItems and ContextMenuStrip1 are created with this container.
        ' Disposing the container disposes them as well.
        Me._components = New System.ComponentModel.Container()
        ' Images loaded through this manager are looked up by key, such as "ButtonItem96.Image" or
        ' "$this.Icon". Renaming a control without renaming its resource key leaves that image
        ' empty.
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        ' Each style object below is assigned to one grid property or column. Its number only
        ' tells the objects apart and says nothing about order. Changing one object affects only
        ' the place it is assigned.
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.DataGridViewX3 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.序号DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YSDELBHDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DEBHDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GCLMCDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DWDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.定额基价DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市场价DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.成本价DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.毛利率DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.人工DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.材料DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.机械DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.综合工日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.主材含量DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.辅材含量DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.机械含量DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.项目特征DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.规则DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.品牌DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.规格DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.型号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.供应商DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.其他DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id2DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.编辑定额ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.增加定额子目ToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.增加定额子目ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除定额子目ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.前台显示ToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.前台显示ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.前台隐藏ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.显示前台隐藏项目ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.不显示前台隐藏项目ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButitemXjh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.btcopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.btncj = New System.Windows.Forms.ToolStripMenuItem()
        Me.粘贴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.清除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DingekuBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.DjeskDataSet = New ribbonpad.djeskDataSet()
        Me.NavigationPane2 = New DevComponents.DotNetBar.NavigationPane()
        Me.NavigationPanePanel11 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ButtonItem96 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel13 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPanePanel12 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPanePanel6 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.ButtonX26 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionImage17 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.NavigationPanePanel10 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.ButtonX44 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionImage20 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.NavigationPanePanel9 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.ButtonX43 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionImage19 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.NavigationPanePanel8 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.ButtonX42 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionImage18 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.NavigationPanePanel7 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.序号DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZjhDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZjbtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DebhDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZjsmDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SmDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id2DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DetreeBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.DataGridViewX2 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.YkeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.序号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DedlBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.DataGridViewX7 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.序号DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.机械DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.台班DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.定额价格DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市场价格DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.成本价格DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.毛利率DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id2DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.型号DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JixieBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.DataGridViewX6 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.序号DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.材料名称DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.单位DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.定额价格DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市场价格DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.成本价格DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.毛利率DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.损耗率DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.品牌DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.规格DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.型号DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.供应商DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.大类DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.小类DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id2DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FucaiBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.DataGridViewX5 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.序号DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.材料名称DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.单位DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.定额价格DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市场价格DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.成本价格DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.毛利率DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.损耗率DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.品牌DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.规格DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.型号DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.供应商DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.大类DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.小类DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id2DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZhucaiBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.DataGridViewX4 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.序号DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.工种DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.级别DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.单位DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.定额价格DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市场价格DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.成本价格DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.毛利率DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id2DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RengongBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me._components)
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton34 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton37 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton38 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton39 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton40 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton41 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton43 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton44 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton45 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton42 = New System.Windows.Forms.ToolStripButton()
        ' ClearBeforeFill is set to True on all seven adapters further down. Each Fill therefore
        ' empties its table before loading. Reloading replaces rows instead of appending
        ' duplicates, and any unsaved edits in that table are discarded.
        Me.DedlTableAdapter = New ribbonpad.djeskDataSetTableAdapters.dedlTableAdapter()
        Me.DetreeTableAdapter = New ribbonpad.djeskDataSetTableAdapters.detreeTableAdapter()
        Me.DingekuTableAdapter = New ribbonpad.djeskDataSetTableAdapters.dingekuTableAdapter()
        Me.RengongTableAdapter = New ribbonpad.djeskDataSetTableAdapters.rengongTableAdapter()
        Me.ZhucaiTableAdapter = New ribbonpad.djeskDataSetTableAdapters.zhucaiTableAdapter()
        Me.FucaiTableAdapter = New ribbonpad.djeskDataSetTableAdapters.fucaiTableAdapter()
        Me.JixieTableAdapter = New ribbonpad.djeskDataSetTableAdapters.jixieTableAdapter()
        ' Every BeginInit and SuspendLayout from here down has a matching EndInit or ResumeLayout
        ' at the end of this method. Property values set in between are applied together, not one
        ' at a time. A control added to this method needs both halves of the pair, or it either
        ' stays suspended or re-lays itself out on every property set.
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.DingekuBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DjeskDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPane2.SuspendLayout()
        Me.NavigationPanePanel11.SuspendLayout()
        Me.NavigationPanePanel6.SuspendLayout()
        Me.NavigationPanePanel10.SuspendLayout()
        Me.NavigationPanePanel9.SuspendLayout()
        Me.NavigationPanePanel8.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetreeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DedlBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel7.SuspendLayout()
        CType(Me.DataGridViewX7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JixieBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.DataGridViewX6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FucaiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.DataGridViewX5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZhucaiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RengongBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        ' With CanReorderTabs on, the user can drag tabs into a different order at run time. Code
        ' should reach a tab through its TabItem field, not through its position in Tabs.
        Me.TabControl1.CanReorderTabs = True
        ' Panels are added to Controls from 7 down to 1, but the tab strip order comes only from
        ' the Tabs.Add calls. Every panel fills the same area, and only the one attached to the
        ' selected tab is shown.
        Me.TabControl1.Controls.Add(Me.TabControlPanel7)
        Me.TabControl1.Controls.Add(Me.TabControlPanel6)
        Me.TabControl1.Controls.Add(Me.TabControlPanel5)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Location = New System.Drawing.Point(0, 38)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        ' This index counts from zero in the order of the Tabs.Add calls below. So 1 opens the
        ' form on TabItem2, "定额前台显示顺序管理". If that Add order changes, a different tab opens first.
        Me.TabControl1.SelectedTabIndex = 1
        Me.TabControl1.Size = New System.Drawing.Size(1006, 411)
        Me.TabControl1.TabIndex = 8
        ' Tabs have fixed widths. When they don't all fit, a navigation box with scroll arrows is
        ' shown.
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        Me.TabControl1.Tabs.Add(Me.TabItem5)
        Me.TabControl1.Tabs.Add(Me.TabItem6)
        Me.TabControl1.Tabs.Add(Me.TabItem7)
        Me.TabControl1.Text = "控件库"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.DataGridViewX3)
        ' Docking is applied from the last control in Controls to the first. NavigationPane2
        ' therefore claims its 241 pixels on the right before DataGridViewX3 fills what is left.
        ' The panel is 1006 wide, minus 1 pixel of padding each side, which leaves 1004. Taking
        ' 241 from that gives the grid's 763, so the pane sits at x = 1 + 763 = 764. If the two
        ' Add calls are swapped, the grid fills the whole panel and the pane overlaps it.
        Me.TabControlPanel3.Controls.Add(Me.NavigationPane2)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1006, 385)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        ' This link is also set from the other side, through TabItem3.AttachedControl. Both sides
        ' must name the same pair, or selecting the tab shows the wrong panel or none.
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'DataGridViewX3
        '
        Me.DataGridViewX3.AllowUserToAddRows = False
        ' With AutoGenerateColumns off, only the columns listed in AddRange appear. Each column's
        ' DataPropertyName must match a column of the bound table exactly, including the Chinese
        ' names. A column whose name matches nothing stays empty without raising an error.
        Me.DataGridViewX3.AutoGenerateColumns = False
        Me.DataGridViewX3.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        ' GdiCharSet 134 is the GB2312 character set. It is used in every cell style font here so
        ' the Chinese captions and data render in that set.
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        ' Header height follows its content. Together with WrapMode True in the header style, a
        ' long caption wraps onto more lines and the header row grows taller.
        Me.DataGridViewX3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号DataGridViewTextBoxColumn2, Me.YSDELBHDataGridViewTextBoxColumn, Me.DEBHDataGridViewTextBoxColumn1, Me.GCLMCDataGridViewTextBoxColumn, Me.DWDataGridViewTextBoxColumn, Me.定额基价DataGridViewTextBoxColumn, Me.市场价DataGridViewTextBoxColumn, Me.成本价DataGridViewTextBoxColumn, Me.毛利率DataGridViewTextBoxColumn, Me.人工DataGridViewTextBoxColumn, Me.材料DataGridViewTextBoxColumn, Me.机械DataGridViewTextBoxColumn, Me.综合工日DataGridViewTextBoxColumn, Me.主材含量DataGridViewTextBoxColumn, Me.辅材含量DataGridViewTextBoxColumn, Me.机械含量DataGridViewTextBoxColumn, Me.项目特征DataGridViewTextBoxColumn, Me.规则DataGridViewTextBoxColumn, Me.品牌DataGridViewTextBoxColumn, Me.规格DataGridViewTextBoxColumn, Me.型号DataGridViewTextBoxColumn, Me.供应商DataGridViewTextBoxColumn, Me.其他DataGridViewTextBoxColumn, Me.Id2DataGridViewTextBoxColumn2})
        ' The context menu is attached only to this grid, so its entries only appear when
        ' right-clicking in DataGridViewX3.
        Me.DataGridViewX3.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridViewX3.DataSource = Me.DingekuBindingSource
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX3.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewX3.Dock = System.Windows.Forms.DockStyle.Fill
        ' Header visual styles must be off for ColumnHeadersDefaultCellStyle and
        ' RowHeadersDefaultCellStyle to show their BackColor. With visual styles on, the system
        ' theme draws the headers instead.
        Me.DataGridViewX3.EnableHeadersVisualStyles = False
        Me.DataGridViewX3.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX3.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewX3.Name = "DataGridViewX3"
        ' This grid is read-only as a whole, and each of its columns is read-only as well. The
        ' other six grids set neither, so their cells can be edited in place.
        Me.DataGridViewX3.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX3.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewX3.RowHeadersWidth = 27
        Me.DataGridViewX3.RowTemplate.Height = 23
        ' Only this grid selects whole rows. The other grids keep the default selection mode, so
        ' clicking selects single cells.
        Me.DataGridViewX3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX3.Size = New System.Drawing.Size(763, 383)
        Me.DataGridViewX3.TabIndex = 5
        '
        '序号DataGridViewTextBoxColumn2
        '
        Me.序号DataGridViewTextBoxColumn2.DataPropertyName = "序号"
        Me.序号DataGridViewTextBoxColumn2.HeaderText = "序号"
        Me.序号DataGridViewTextBoxColumn2.Name = "序号DataGridViewTextBoxColumn2"
        Me.序号DataGridViewTextBoxColumn2.ReadOnly = True
        ' Programmatic sorting means a click on the 序号 header does not reorder rows by itself;
        ' only code can sort on this column. The other columns keep automatic sorting, so a header
        ' click reorders the view.
        Me.序号DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.序号DataGridViewTextBoxColumn2.Width = 55
        '
        'YSDELBHDataGridViewTextBoxColumn
        '
        Me.YSDELBHDataGridViewTextBoxColumn.DataPropertyName = "定额编号"
        Me.YSDELBHDataGridViewTextBoxColumn.HeaderText = "定额编号"
        Me.YSDELBHDataGridViewTextBoxColumn.Name = "YSDELBHDataGridViewTextBoxColumn"
        Me.YSDELBHDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DEBHDataGridViewTextBoxColumn1
        '
        Me.DEBHDataGridViewTextBoxColumn1.DataPropertyName = "DEBH"
        Me.DEBHDataGridViewTextBoxColumn1.HeaderText = "DEBH"
        Me.DEBHDataGridViewTextBoxColumn1.Name = "DEBHDataGridViewTextBoxColumn1"
        Me.DEBHDataGridViewTextBoxColumn1.ReadOnly = True
        Me.DEBHDataGridViewTextBoxColumn1.Width = 88
        '
        'GCLMCDataGridViewTextBoxColumn
        '
        Me.GCLMCDataGridViewTextBoxColumn.DataPropertyName = "工程量名称"
        ' This column overrides the grid's centred default so that long names read from the left.
        ' The override lasts only while this style object is assigned here.
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GCLMCDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.GCLMCDataGridViewTextBoxColumn.HeaderText = "工程量名称"
        Me.GCLMCDataGridViewTextBoxColumn.Name = "GCLMCDataGridViewTextBoxColumn"
        Me.GCLMCDataGridViewTextBoxColumn.ReadOnly = True
        Me.GCLMCDataGridViewTextBoxColumn.Width = 211
        '
        'DWDataGridViewTextBoxColumn
        '
        Me.DWDataGridViewTextBoxColumn.DataPropertyName = "单位"
        Me.DWDataGridViewTextBoxColumn.HeaderText = "单位"
        Me.DWDataGridViewTextBoxColumn.Name = "DWDataGridViewTextBoxColumn"
        Me.DWDataGridViewTextBoxColumn.ReadOnly = True
        Me.DWDataGridViewTextBoxColumn.Width = 55
        '
        '定额基价DataGridViewTextBoxColumn
        '
        Me.定额基价DataGridViewTextBoxColumn.DataPropertyName = "定额基价"
        Me.定额基价DataGridViewTextBoxColumn.HeaderText = "定额基价"
        Me.定额基价DataGridViewTextBoxColumn.Name = "定额基价DataGridViewTextBoxColumn"
        Me.定额基价DataGridViewTextBoxColumn.ReadOnly = True
        Me.定额基价DataGridViewTextBoxColumn.Width = 88
        '
        '市场价DataGridViewTextBoxColumn
        '
        Me.市场价DataGridViewTextBoxColumn.DataPropertyName = "市场价"
        Me.市场价DataGridViewTextBoxColumn.HeaderText = "市场价"
        Me.市场价DataGridViewTextBoxColumn.Name = "市场价DataGridViewTextBoxColumn"
        Me.市场价DataGridViewTextBoxColumn.ReadOnly = True
        Me.市场价DataGridViewTextBoxColumn.Width = 88
        '
        '成本价DataGridViewTextBoxColumn
        '
        Me.成本价DataGridViewTextBoxColumn.DataPropertyName = "成本价"
        Me.成本价DataGridViewTextBoxColumn.HeaderText = "成本价"
        Me.成本价DataGridViewTextBoxColumn.Name = "成本价DataGridViewTextBoxColumn"
        Me.成本价DataGridViewTextBoxColumn.ReadOnly = True
        Me.成本价DataGridViewTextBoxColumn.Width = 88
        '
        '毛利率DataGridViewTextBoxColumn
        '
        Me.毛利率DataGridViewTextBoxColumn.DataPropertyName = "毛利率"
        Me.毛利率DataGridViewTextBoxColumn.HeaderText = "毛利率"
        Me.毛利率DataGridViewTextBoxColumn.Name = "毛利率DataGridViewTextBoxColumn"
        Me.毛利率DataGridViewTextBoxColumn.ReadOnly = True
        Me.毛利率DataGridViewTextBoxColumn.Width = 77
        '
        '人工DataGridViewTextBoxColumn
        '
        Me.人工DataGridViewTextBoxColumn.DataPropertyName = "人工"
        Me.人工DataGridViewTextBoxColumn.HeaderText = "人工"
        Me.人工DataGridViewTextBoxColumn.Name = "人工DataGridViewTextBoxColumn"
        Me.人工DataGridViewTextBoxColumn.ReadOnly = True
        ' Hidden columns are still bound. Their cells still hold the row's values and can be read
        ' from code. Width is kept so the column has a set size if Visible is switched on.
        Me.人工DataGridViewTextBoxColumn.Visible = False
        Me.人工DataGridViewTextBoxColumn.Width = 88
        '
        '材料DataGridViewTextBoxColumn
        '
        Me.材料DataGridViewTextBoxColumn.DataPropertyName = "材料"
        Me.材料DataGridViewTextBoxColumn.HeaderText = "材料"
        Me.材料DataGridViewTextBoxColumn.Name = "材料DataGridViewTextBoxColumn"
        Me.材料DataGridViewTextBoxColumn.ReadOnly = True
        Me.材料DataGridViewTextBoxColumn.Visible = False
        Me.材料DataGridViewTextBoxColumn.Width = 88
        '
        '机械DataGridViewTextBoxColumn
        '
        Me.机械DataGridViewTextBoxColumn.DataPropertyName = "机械"
        Me.机械DataGridViewTextBoxColumn.HeaderText = "机械"
        Me.机械DataGridViewTextBoxColumn.Name = "机械DataGridViewTextBoxColumn"
        Me.机械DataGridViewTextBoxColumn.ReadOnly = True
        Me.机械DataGridViewTextBoxColumn.Visible = False
        Me.机械DataGridViewTextBoxColumn.Width = 88
        '
        '综合工日DataGridViewTextBoxColumn
        '
        Me.综合工日DataGridViewTextBoxColumn.DataPropertyName = "综合工日"
        Me.综合工日DataGridViewTextBoxColumn.HeaderText = "综合工日"
        Me.综合工日DataGridViewTextBoxColumn.Name = "综合工日DataGridViewTextBoxColumn"
        Me.综合工日DataGridViewTextBoxColumn.ReadOnly = True
        Me.综合工日DataGridViewTextBoxColumn.Visible = False
        '
        '主材含量DataGridViewTextBoxColumn
        '
        Me.主材含量DataGridViewTextBoxColumn.DataPropertyName = "主材含量"
        Me.主材含量DataGridViewTextBoxColumn.HeaderText = "主材含量"
        Me.主材含量DataGridViewTextBoxColumn.Name = "主材含量DataGridViewTextBoxColumn"
        Me.主材含量DataGridViewTextBoxColumn.ReadOnly = True
        Me.主材含量DataGridViewTextBoxColumn.Visible = False
        '
        '辅材含量DataGridViewTextBoxColumn
        '
        Me.辅材含量DataGridViewTextBoxColumn.DataPropertyName = "辅材含量"
        Me.辅材含量DataGridViewTextBoxColumn.HeaderText = "辅材含量"
        Me.辅材含量DataGridViewTextBoxColumn.Name = "辅材含量DataGridViewTextBoxColumn"
        Me.辅材含量DataGridViewTextBoxColumn.ReadOnly = True
        Me.辅材含量DataGridViewTextBoxColumn.Visible = False
        '
        '机械含量DataGridViewTextBoxColumn
        '
        Me.机械含量DataGridViewTextBoxColumn.DataPropertyName = "机械含量"
        Me.机械含量DataGridViewTextBoxColumn.HeaderText = "机械含量"
        Me.机械含量DataGridViewTextBoxColumn.Name = "机械含量DataGridViewTextBoxColumn"
        Me.机械含量DataGridViewTextBoxColumn.ReadOnly = True
        Me.机械含量DataGridViewTextBoxColumn.Visible = False
        '
        '项目特征DataGridViewTextBoxColumn
        '
        Me.项目特征DataGridViewTextBoxColumn.DataPropertyName = "项目特征"
        Me.项目特征DataGridViewTextBoxColumn.HeaderText = "项目特征"
        Me.项目特征DataGridViewTextBoxColumn.Name = "项目特征DataGridViewTextBoxColumn"
        Me.项目特征DataGridViewTextBoxColumn.ReadOnly = True
        Me.项目特征DataGridViewTextBoxColumn.Visible = False
        '
        '规则DataGridViewTextBoxColumn
        '
        Me.规则DataGridViewTextBoxColumn.DataPropertyName = "规则"
        Me.规则DataGridViewTextBoxColumn.HeaderText = "规则"
        Me.规则DataGridViewTextBoxColumn.Name = "规则DataGridViewTextBoxColumn"
        Me.规则DataGridViewTextBoxColumn.ReadOnly = True
        Me.规则DataGridViewTextBoxColumn.Visible = False
        '
        '品牌DataGridViewTextBoxColumn
        '
        Me.品牌DataGridViewTextBoxColumn.DataPropertyName = "品牌"
        Me.品牌DataGridViewTextBoxColumn.HeaderText = "品牌"
        Me.品牌DataGridViewTextBoxColumn.Name = "品牌DataGridViewTextBoxColumn"
        Me.品牌DataGridViewTextBoxColumn.ReadOnly = True
        Me.品牌DataGridViewTextBoxColumn.Visible = False
        '
        '规格DataGridViewTextBoxColumn
        '
        Me.规格DataGridViewTextBoxColumn.DataPropertyName = "规格"
        Me.规格DataGridViewTextBoxColumn.HeaderText = "规格"
        Me.规格DataGridViewTextBoxColumn.Name = "规格DataGridViewTextBoxColumn"
        Me.规格DataGridViewTextBoxColumn.ReadOnly = True
        Me.规格DataGridViewTextBoxColumn.Visible = False
        '
        '型号DataGridViewTextBoxColumn
        '
        Me.型号DataGridViewTextBoxColumn.DataPropertyName = "型号"
        Me.型号DataGridViewTextBoxColumn.HeaderText = "型号"
        Me.型号DataGridViewTextBoxColumn.Name = "型号DataGridViewTextBoxColumn"
        Me.型号DataGridViewTextBoxColumn.ReadOnly = True
        Me.型号DataGridViewTextBoxColumn.Visible = False
        '
        '供应商DataGridViewTextBoxColumn
        '
        Me.供应商DataGridViewTextBoxColumn.DataPropertyName = "供应商"
        Me.供应商DataGridViewTextBoxColumn.HeaderText = "供应商"
        Me.供应商DataGridViewTextBoxColumn.Name = "供应商DataGridViewTextBoxColumn"
        Me.供应商DataGridViewTextBoxColumn.ReadOnly = True
        Me.供应商DataGridViewTextBoxColumn.Visible = False
        '
        '其他DataGridViewTextBoxColumn
        '
        Me.其他DataGridViewTextBoxColumn.DataPropertyName = "其他"
        Me.其他DataGridViewTextBoxColumn.HeaderText = "其他"
        Me.其他DataGridViewTextBoxColumn.Name = "其他DataGridViewTextBoxColumn"
        Me.其他DataGridViewTextBoxColumn.ReadOnly = True
        Me.其他DataGridViewTextBoxColumn.Visible = False
        '
        'Id2DataGridViewTextBoxColumn2
        '
        Me.Id2DataGridViewTextBoxColumn2.DataPropertyName = "Id2"
        Me.Id2DataGridViewTextBoxColumn2.HeaderText = "Id2"
        Me.Id2DataGridViewTextBoxColumn2.Name = "Id2DataGridViewTextBoxColumn2"
        Me.Id2DataGridViewTextBoxColumn2.ReadOnly = True
        Me.Id2DataGridViewTextBoxColumn2.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.编辑定额ToolStripMenuItem, Me.增加定额子目ToolStripMenuItem, Me.ButitemXjh, Me.增加定额子目ToolStripMenuItem1, Me.删除定额子目ToolStripMenuItem, Me.前台显示ToolStripMenuItem, Me.前台显示ToolStripMenuItem1, Me.前台隐藏ToolStripMenuItem, Me.ToolStripSeparator2, Me.显示前台隐藏项目ToolStripMenuItem, Me.不显示前台隐藏项目ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        ' The height is the sum of the entries. Eight items of 22 make 176, and three separators
        ' of 6 make 18, so 194 in all, plus 4 for the frame gives 198.
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(179, 198)
        '
        '编辑定额ToolStripMenuItem
        '
        Me.编辑定额ToolStripMenuItem.Name = "编辑定额ToolStripMenuItem"
        Me.编辑定额ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.编辑定额ToolStripMenuItem.Text = "相同工程量定额"
        '
        '增加定额子目ToolStripMenuItem
        '
        Me.增加定额子目ToolStripMenuItem.Name = "增加定额子目ToolStripMenuItem"
        Me.增加定额子目ToolStripMenuItem.Size = New System.Drawing.Size(175, 6)
        '
        '增加定额子目ToolStripMenuItem1
        '
        Me.增加定额子目ToolStripMenuItem1.Name = "增加定额子目ToolStripMenuItem1"
        Me.增加定额子目ToolStripMenuItem1.Size = New System.Drawing.Size(178, 22)
        Me.增加定额子目ToolStripMenuItem1.Text = "显示所有定额子目"
        '
        '删除定额子目ToolStripMenuItem
        '
        Me.删除定额子目ToolStripMenuItem.Name = "删除定额子目ToolStripMenuItem"
        Me.删除定额子目ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.删除定额子目ToolStripMenuItem.Text = "删除相应定额类别"
        '
        '前台显示ToolStripMenuItem
        '
        Me.前台显示ToolStripMenuItem.Name = "前台显示ToolStripMenuItem"
        Me.前台显示ToolStripMenuItem.Size = New System.Drawing.Size(175, 6)
        '
        '前台显示ToolStripMenuItem1
        '
        Me.前台显示ToolStripMenuItem1.Name = "前台显示ToolStripMenuItem1"
        Me.前台显示ToolStripMenuItem1.Size = New System.Drawing.Size(178, 22)
        Me.前台显示ToolStripMenuItem1.Text = "前台显示定额项目"
        '
        '前台隐藏ToolStripMenuItem
        '
        Me.前台隐藏ToolStripMenuItem.Name = "前台隐藏ToolStripMenuItem"
        Me.前台隐藏ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.前台隐藏ToolStripMenuItem.Text = "前台隐藏定额项目"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(175, 6)
        '
        '显示前台隐藏项目ToolStripMenuItem
        '
        Me.显示前台隐藏项目ToolStripMenuItem.Name = "显示前台隐藏项目ToolStripMenuItem"
        Me.显示前台隐藏项目ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.显示前台隐藏项目ToolStripMenuItem.Text = "显示前台隐藏项目"
        '
        '不显示前台隐藏项目ToolStripMenuItem
        '
        Me.不显示前台隐藏项目ToolStripMenuItem.Name = "不显示前台隐藏项目ToolStripMenuItem"
        Me.不显示前台隐藏项目ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.不显示前台隐藏项目ToolStripMenuItem.Text = "不显示前台隐藏项目"
        '
        'ButitemXjh
        '
        Me.ButitemXjh.Name = "ButitemXjh"
        Me.ButitemXjh.Size = New System.Drawing.Size(178, 22)
        Me.ButitemXjh.Text = "增加定额子目"
        '
        'ContextMenuStrip2
        '
        ' The cell context menu of the six grids that are edited in place (DataGridViewX3 has
        ' ContextMenuStrip1).
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btcopy, Me.btncj, Me.粘贴ToolStripMenuItem, Me.清除ToolStripMenuItem, Me.删除ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(101, 114)
        '
        'btcopy
        '
        ' btcopy_Click copies the block and then empties its cells, so this entry is the cut;
        ' btncj_Click only copies.
        Me.btcopy.Name = "btcopy"
        Me.btcopy.Size = New System.Drawing.Size(100, 22)
        Me.btcopy.Text = "剪切"
        '
        'btncj
        '
        Me.btncj.Name = "btncj"
        Me.btncj.Size = New System.Drawing.Size(100, 22)
        Me.btncj.Text = "复制"
        '
        '粘贴ToolStripMenuItem
        '
        Me.粘贴ToolStripMenuItem.Name = "粘贴ToolStripMenuItem"
        Me.粘贴ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.粘贴ToolStripMenuItem.Text = "粘贴"
        '
        '清除ToolStripMenuItem
        '
        Me.清除ToolStripMenuItem.Name = "清除ToolStripMenuItem"
        Me.清除ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.清除ToolStripMenuItem.Text = "清除"
        '
        '删除ToolStripMenuItem
        '
        Me.删除ToolStripMenuItem.Name = "删除ToolStripMenuItem"
        Me.删除ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.删除ToolStripMenuItem.Text = "删除"
        '
        'DingekuBindingSource
        '
        Me.DingekuBindingSource.DataMember = "dingeku"
        Me.DingekuBindingSource.DataSource = Me.DjeskDataSet
        '
        'DjeskDataSet
        '
        Me.DjeskDataSet.DataSetName = "djeskDataSet"
        ' With IncludeSchema, a serialized copy of the DataSet carries its full table and column
        ' definitions along with the data.
        Me.DjeskDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NavigationPane2
        '
        Me.NavigationPane2.AutoSizeButtonImage = False
        Me.NavigationPane2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.NavigationPane2.CanCollapse = True
        Me.NavigationPane2.Controls.Add(Me.NavigationPanePanel11)
        Me.NavigationPane2.Controls.Add(Me.NavigationPanePanel13)
        Me.NavigationPane2.Controls.Add(Me.NavigationPanePanel12)
        Me.NavigationPane2.Controls.Add(Me.NavigationPanePanel6)
        Me.NavigationPane2.Controls.Add(Me.NavigationPanePanel10)
        Me.NavigationPane2.Controls.Add(Me.NavigationPanePanel9)
        Me.NavigationPane2.Controls.Add(Me.NavigationPanePanel8)
        Me.NavigationPane2.Controls.Add(Me.NavigationPanePanel7)
        Me.NavigationPane2.Dock = System.Windows.Forms.DockStyle.Right
        ' The pane starts collapsed, and CanCollapse lets the user open it. The 241-pixel width
        ' above is its expanded size. Because the grid is docked Fill, the grid takes whatever
        ' width the pane leaves in either state.
        Me.NavigationPane2.Expanded = False
        Me.NavigationPane2.ItemPaddingBottom = 2
        Me.NavigationPane2.ItemPaddingTop = 2
        ' ButtonItem96 is the only navigation button added to the pane.
        Me.NavigationPane2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem96})
        Me.NavigationPane2.Location = New System.Drawing.Point(764, 1)
        Me.NavigationPane2.Name = "NavigationPane2"
        ' NavigationPanePanel11's height of 315 depends on this 40. Change both together.
        Me.NavigationPane2.NavigationBarHeight = 40
        Me.NavigationPane2.Padding = New System.Windows.Forms.Padding(1)
        Me.NavigationPane2.Size = New System.Drawing.Size(241, 383)
        Me.NavigationPane2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPane2.TabIndex = 7
        Me.NavigationPane2.TitlePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPane2.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationPane2.TitlePanel.Font = New System.Drawing.Font("Microsoft YaHei", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane2.TitlePanel.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPane2.TitlePanel.Name = "Panel1"
        Me.NavigationPane2.TitlePanel.Size = New System.Drawing.Size(239, 26)
        Me.NavigationPane2.TitlePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPane2.TitlePanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NavigationPane2.TitlePanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.NavigationPane2.TitlePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPane2.TitlePanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.NavigationPane2.TitlePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPane2.TitlePanel.Style.GradientAngle = 90
        Me.NavigationPane2.TitlePanel.Style.MarginLeft = 4
        Me.NavigationPane2.TitlePanel.TabIndex = 0
        Me.NavigationPane2.TitlePanel.Text = "定额偏好设置"
        '
        'NavigationPanePanel11
        '
        Me.NavigationPanePanel11.AntiAlias = False
        Me.NavigationPanePanel11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel11.Controls.Add(Me.TreeView1)
        Me.NavigationPanePanel11.Dock = System.Windows.Forms.DockStyle.Fill
        ' This panel sits under the title panel: 1 pixel of padding plus the 26-pixel title gives
        ' y = 27. Its height is 383 minus 2 of padding, minus 26 for the title, minus the 40-pixel
        ' navigation bar, which gives 315.
        Me.NavigationPanePanel11.Location = New System.Drawing.Point(1, 27)
        Me.NavigationPanePanel11.Name = "NavigationPanePanel11"
        ' ParentItem ties this panel to ButtonItem96, so selecting that navigation button shows
        ' this panel.
        Me.NavigationPanePanel11.ParentItem = Me.ButtonItem96
        Me.NavigationPanePanel11.Size = New System.Drawing.Size(239, 315)
        Me.NavigationPanePanel11.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel11.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel11.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel11.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel11.Style.GradientAngle = 90
        Me.NavigationPanePanel11.TabIndex = 7
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.ItemHeight = 19
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(239, 315)
        Me.TreeView1.TabIndex = 3
        '
        'ButtonItem96
        '
        Me.ButtonItem96.Checked = True
        Me.ButtonItem96.Image = CType(resources.GetObject("ButtonItem96.Image"), System.Drawing.Image)
        ' The panel is linked through ParentItem to this field, so renaming the field requires
        ' updating that reference as well.
        Me.ButtonItem96.Name = "ButtonItem96"
        ' Buttons that share the OptionGroup "nav" are mutually exclusive. Checked True makes this
        ' one the selected button at start.
        Me.ButtonItem96.OptionGroup = "nav"
        Me.ButtonItem96.Text = "定额库分类配置"
        '
        'NavigationPanePanel13
        '
        Me.NavigationPanePanel13.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel13.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel13.Name = "NavigationPanePanel13"
        Me.NavigationPanePanel13.ParentItem = Nothing
        Me.NavigationPanePanel13.Size = New System.Drawing.Size(239, 341)
        Me.NavigationPanePanel13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel13.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel13.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel13.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel13.Style.GradientAngle = 90
        Me.NavigationPanePanel13.TabIndex = 9
        '
        'NavigationPanePanel12
        '
        Me.NavigationPanePanel12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel12.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel12.Name = "NavigationPanePanel12"
        Me.NavigationPanePanel12.ParentItem = Nothing
        Me.NavigationPanePanel12.Size = New System.Drawing.Size(239, 341)
        Me.NavigationPanePanel12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel12.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel12.Style.GradientAngle = 90
        Me.NavigationPanePanel12.TabIndex = 8
        '
        'NavigationPanePanel6
        '
        Me.NavigationPanePanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel6.Controls.Add(Me.ButtonX26)
        Me.NavigationPanePanel6.Controls.Add(Me.LabelX17)
        Me.NavigationPanePanel6.Controls.Add(Me.ReflectionImage17)
        Me.NavigationPanePanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel6.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel6.Name = "NavigationPanePanel6"
        Me.NavigationPanePanel6.Padding = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.NavigationPanePanel6.ParentItem = Nothing
        Me.NavigationPanePanel6.Size = New System.Drawing.Size(239, 341)
        Me.NavigationPanePanel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel6.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.NavigationPanePanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NavigationPanePanel6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel6.Style.GradientAngle = 90
        Me.NavigationPanePanel6.StyleMouseDown.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel6.StyleMouseOver.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel6.TabIndex = 2
        '
        'ButtonX26
        '
        Me.ButtonX26.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX26.Location = New System.Drawing.Point(76, 190)
        Me.ButtonX26.Name = "ButtonX26"
        Me.ButtonX26.Size = New System.Drawing.Size(112, 29)
        Me.ButtonX26.TabIndex = 132
        Me.ButtonX26.Text = "更换"
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelX17.Location = New System.Drawing.Point(8, 54)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(202, 80)
        Me.LabelX17.TabIndex = 131
        Me.LabelX17.Text = "LabelX7"
        Me.LabelX17.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelX17.WordWrap = True
        '
        'ReflectionImage17
        '
        Me.ReflectionImage17.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage17.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        ' The same resource image is used by all four ReflectionImage controls. Replacing it
        ' changes all four.
        Me.ReflectionImage17.Image = My.Resources.Resources._32女qq
        Me.ReflectionImage17.Location = New System.Drawing.Point(15, 181)
        Me.ReflectionImage17.Name = "ReflectionImage17"
        Me.ReflectionImage17.Size = New System.Drawing.Size(60, 52)
        Me.ReflectionImage17.TabIndex = 130
        '
        'NavigationPanePanel10
        '
        Me.NavigationPanePanel10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel10.Controls.Add(Me.ButtonX44)
        Me.NavigationPanePanel10.Controls.Add(Me.LabelX20)
        Me.NavigationPanePanel10.Controls.Add(Me.ReflectionImage20)
        Me.NavigationPanePanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel10.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel10.Name = "NavigationPanePanel10"
        Me.NavigationPanePanel10.Padding = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.NavigationPanePanel10.ParentItem = Nothing
        Me.NavigationPanePanel10.Size = New System.Drawing.Size(239, 341)
        Me.NavigationPanePanel10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel10.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel10.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel10.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.NavigationPanePanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NavigationPanePanel10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel10.Style.GradientAngle = 90
        Me.NavigationPanePanel10.StyleMouseDown.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel10.StyleMouseOver.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel10.TabIndex = 6
        '
        'ButtonX44
        '
        Me.ButtonX44.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX44.Location = New System.Drawing.Point(76, 192)
        Me.ButtonX44.Name = "ButtonX44"
        Me.ButtonX44.Size = New System.Drawing.Size(112, 29)
        Me.ButtonX44.TabIndex = 132
        Me.ButtonX44.Text = "更换"
        '
        'LabelX20
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelX20.Location = New System.Drawing.Point(8, 57)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(202, 88)
        Me.LabelX20.TabIndex = 131
        ' This help text wraps inside a fixed 202×88 area. Longer wording needs a taller Size, or
        ' the end of the text is cut off.
        Me.LabelX20.Text = "设置描述文本如果工程量明细中入了含量，则人材机打印时量为工程量明细中的量乘以此处的含量，使用情况请具体参阅帮助和技术支持，含量可以通过打印模式的设置来修改"
        Me.LabelX20.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelX20.WordWrap = True
        '
        'ReflectionImage20
        '
        Me.ReflectionImage20.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage20.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage20.Image = My.Resources.Resources._32女qq
        Me.ReflectionImage20.Location = New System.Drawing.Point(15, 183)
        Me.ReflectionImage20.Name = "ReflectionImage20"
        Me.ReflectionImage20.Size = New System.Drawing.Size(60, 52)
        Me.ReflectionImage20.TabIndex = 130
        '
        'NavigationPanePanel9
        '
        Me.NavigationPanePanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel9.Controls.Add(Me.ButtonX43)
        Me.NavigationPanePanel9.Controls.Add(Me.LabelX19)
        Me.NavigationPanePanel9.Controls.Add(Me.ReflectionImage19)
        Me.NavigationPanePanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel9.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel9.Name = "NavigationPanePanel9"
        Me.NavigationPanePanel9.Padding = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.NavigationPanePanel9.ParentItem = Nothing
        Me.NavigationPanePanel9.Size = New System.Drawing.Size(239, 341)
        Me.NavigationPanePanel9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel9.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel9.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel9.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.NavigationPanePanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NavigationPanePanel9.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel9.Style.GradientAngle = 90
        Me.NavigationPanePanel9.StyleMouseDown.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel9.StyleMouseOver.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel9.TabIndex = 4
        '
        'ButtonX43
        '
        Me.ButtonX43.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX43.Location = New System.Drawing.Point(76, 200)
        Me.ButtonX43.Name = "ButtonX43"
        Me.ButtonX43.Size = New System.Drawing.Size(112, 29)
        Me.ButtonX43.TabIndex = 132
        Me.ButtonX43.Text = "更换"
        '
        'LabelX19
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelX19.Location = New System.Drawing.Point(8, 43)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(202, 105)
        Me.LabelX19.TabIndex = 131
        Me.LabelX19.Text = "此处的偏好设置是于设置材料市场价或成本价时设置的，请参阅功能使用说明及帮助。"
        Me.LabelX19.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelX19.WordWrap = True
        '
        'ReflectionImage19
        '
        Me.ReflectionImage19.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage19.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage19.Image = My.Resources.Resources._32女qq
        Me.ReflectionImage19.Location = New System.Drawing.Point(15, 191)
        Me.ReflectionImage19.Name = "ReflectionImage19"
        Me.ReflectionImage19.Size = New System.Drawing.Size(60, 52)
        Me.ReflectionImage19.TabIndex = 130
        '
        'NavigationPanePanel8
        '
        Me.NavigationPanePanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel8.Controls.Add(Me.ButtonX42)
        Me.NavigationPanePanel8.Controls.Add(Me.LabelX18)
        Me.NavigationPanePanel8.Controls.Add(Me.ReflectionImage18)
        Me.NavigationPanePanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel8.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel8.Name = "NavigationPanePanel8"
        Me.NavigationPanePanel8.Padding = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.NavigationPanePanel8.ParentItem = Nothing
        Me.NavigationPanePanel8.Size = New System.Drawing.Size(239, 341)
        Me.NavigationPanePanel8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel8.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.NavigationPanePanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NavigationPanePanel8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel8.Style.GradientAngle = 90
        Me.NavigationPanePanel8.StyleMouseDown.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel8.StyleMouseOver.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel8.TabIndex = 3
        '
        'ButtonX42
        '
        Me.ButtonX42.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX42.Location = New System.Drawing.Point(76, 217)
        Me.ButtonX42.Name = "ButtonX42"
        Me.ButtonX42.Size = New System.Drawing.Size(112, 29)
        Me.ButtonX42.TabIndex = 132
        Me.ButtonX42.Text = "更换"
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelX18.Location = New System.Drawing.Point(8, 35)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(202, 155)
        Me.LabelX18.TabIndex = 131
        ' This help text states a loss-rate rule, including a 99% cap. The text is only shown to
        ' the user; nothing in this method applies the rule, so the wording must be kept in step
        ' with the code that actually calculates the rate.
        Me.LabelX18.Text = "如果定额中有损耗率则此处不为1的损耗率将会与定额中原有的损耗率相乘为新的损耗率，此处为1则与定额中的累加计算新的损耗率。1-（1-1）*（1-20%）即1+0+20%=1.20,即为新的" & _
            "损耗率，1-（1.2-1）*（1-10%）=1.18即1.2+0.1-0.02=1.18为新的损耗率，但因损耗率只允许最多为99%，设置过高的值造成最终损耗率超出99%时系统会自动将最终" & _
            "损耗率修改为99%，对损耗率的修改说明请查看帮助中的用户手册。"
        Me.LabelX18.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelX18.WordWrap = True
        '
        'ReflectionImage18
        '
        Me.ReflectionImage18.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage18.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage18.Image = My.Resources.Resources._32女qq
        Me.ReflectionImage18.Location = New System.Drawing.Point(15, 208)
        Me.ReflectionImage18.Name = "ReflectionImage18"
        Me.ReflectionImage18.Size = New System.Drawing.Size(60, 52)
        Me.ReflectionImage18.TabIndex = 130
        '
        'NavigationPanePanel7
        '
        Me.NavigationPanePanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel7.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel7.Name = "NavigationPanePanel7"
        Me.NavigationPanePanel7.Padding = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.NavigationPanePanel7.ParentItem = Nothing
        Me.NavigationPanePanel7.Size = New System.Drawing.Size(239, 341)
        Me.NavigationPanePanel7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel7.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel7.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.NavigationPanePanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NavigationPanePanel7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel7.Style.GradientAngle = 90
        Me.NavigationPanePanel7.StyleMouseDown.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel7.StyleMouseOver.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel7.TabIndex = 5
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "定额偏好设置"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.DataGridViewX1)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1006, 385)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AutoGenerateColumns = False
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' The detree grid binds the lower-case fields zjh, zjbt, debh, zjsm, sm and Id2. Only 序号,
        ' zjh and zjbt are visible; the rest are hidden but remain readable from each row.
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号DataGridViewTextBoxColumn1, Me.ZjhDataGridViewTextBoxColumn, Me.ZjbtDataGridViewTextBoxColumn, Me.DebhDataGridViewTextBoxColumn, Me.ZjsmDataGridViewTextBoxColumn, Me.SmDataGridViewTextBoxColumn, Me.Id2DataGridViewTextBoxColumn1})
        Me.DataGridViewX1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridViewX1.DataSource = Me.DetreeBindingSource
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX1.EnableHeadersVisualStyles = False
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX1.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewX1.RowHeadersWidth = 27
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.Size = New System.Drawing.Size(1004, 383)
        Me.DataGridViewX1.TabIndex = 5
        '
        '序号DataGridViewTextBoxColumn1
        '
        Me.序号DataGridViewTextBoxColumn1.DataPropertyName = "序号"
        Me.序号DataGridViewTextBoxColumn1.HeaderText = "序号"
        Me.序号DataGridViewTextBoxColumn1.Name = "序号DataGridViewTextBoxColumn1"
        Me.序号DataGridViewTextBoxColumn1.Width = 55
        '
        'ZjhDataGridViewTextBoxColumn
        '
        Me.ZjhDataGridViewTextBoxColumn.DataPropertyName = "zjh"
        Me.ZjhDataGridViewTextBoxColumn.HeaderText = "节点号"
        Me.ZjhDataGridViewTextBoxColumn.Name = "ZjhDataGridViewTextBoxColumn"
        '
        'ZjbtDataGridViewTextBoxColumn
        '
        Me.ZjbtDataGridViewTextBoxColumn.DataPropertyName = "zjbt"
        Me.ZjbtDataGridViewTextBoxColumn.HeaderText = "小节标题"
        Me.ZjbtDataGridViewTextBoxColumn.Name = "ZjbtDataGridViewTextBoxColumn"
        Me.ZjbtDataGridViewTextBoxColumn.Width = 188
        '
        'DebhDataGridViewTextBoxColumn
        '
        Me.DebhDataGridViewTextBoxColumn.DataPropertyName = "debh"
        Me.DebhDataGridViewTextBoxColumn.HeaderText = "定额编号"
        Me.DebhDataGridViewTextBoxColumn.Name = "DebhDataGridViewTextBoxColumn"
        Me.DebhDataGridViewTextBoxColumn.Visible = False
        '
        'ZjsmDataGridViewTextBoxColumn
        '
        Me.ZjsmDataGridViewTextBoxColumn.DataPropertyName = "zjsm"
        Me.ZjsmDataGridViewTextBoxColumn.HeaderText = "小节说明"
        Me.ZjsmDataGridViewTextBoxColumn.Name = "ZjsmDataGridViewTextBoxColumn"
        Me.ZjsmDataGridViewTextBoxColumn.Visible = False
        '
        'SmDataGridViewTextBoxColumn
        '
        Me.SmDataGridViewTextBoxColumn.DataPropertyName = "sm"
        Me.SmDataGridViewTextBoxColumn.HeaderText = "说明"
        Me.SmDataGridViewTextBoxColumn.Name = "SmDataGridViewTextBoxColumn"
        Me.SmDataGridViewTextBoxColumn.Visible = False
        '
        'Id2DataGridViewTextBoxColumn1
        '
        Me.Id2DataGridViewTextBoxColumn1.DataPropertyName = "Id2"
        Me.Id2DataGridViewTextBoxColumn1.HeaderText = "Id2"
        Me.Id2DataGridViewTextBoxColumn1.Name = "Id2DataGridViewTextBoxColumn1"
        Me.Id2DataGridViewTextBoxColumn1.Visible = False
        '
        'DetreeBindingSource
        '
        Me.DetreeBindingSource.DataMember = "detree"
        Me.DetreeBindingSource.DataSource = Me.DjeskDataSet
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "定额前台显示顺序管理"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.DataGridViewX2)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1006, 385)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'DataGridViewX2
        '
        Me.DataGridViewX2.AllowUserToAddRows = False
        Me.DataGridViewX2.AutoGenerateColumns = False
        Me.DataGridViewX2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewX2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' In this grid 序号 is placed last and hidden. In the other grids it is the first, visible
        ' column. ykey is shown under the header "用户名".
        Me.DataGridViewX2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.YkeyDataGridViewTextBoxColumn, Me.DesDataGridViewTextBoxColumn, Me.Id2DataGridViewTextBoxColumn, Me.序号DataGridViewTextBoxColumn})
        Me.DataGridViewX2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridViewX2.DataSource = Me.DedlBindingSource
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX2.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewX2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX2.EnableHeadersVisualStyles = False
        Me.DataGridViewX2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX2.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewX2.Name = "DataGridViewX2"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX2.RowHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewX2.RowHeadersWidth = 27
        Me.DataGridViewX2.RowTemplate.Height = 23
        Me.DataGridViewX2.Size = New System.Drawing.Size(1004, 383)
        Me.DataGridViewX2.TabIndex = 5
        '
        'YkeyDataGridViewTextBoxColumn
        '
        Me.YkeyDataGridViewTextBoxColumn.DataPropertyName = "ykey"
        ' Column-level centring overrides this grid's MiddleLeft default for the ykey and des
        ' columns only.
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.YkeyDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.YkeyDataGridViewTextBoxColumn.HeaderText = "用户名"
        Me.YkeyDataGridViewTextBoxColumn.Name = "YkeyDataGridViewTextBoxColumn"
        Me.YkeyDataGridViewTextBoxColumn.Width = 88
        '
        'DesDataGridViewTextBoxColumn
        '
        Me.DesDataGridViewTextBoxColumn.DataPropertyName = "des"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DesDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle46
        Me.DesDataGridViewTextBoxColumn.HeaderText = "定额库名称"
        Me.DesDataGridViewTextBoxColumn.Name = "DesDataGridViewTextBoxColumn"
        Me.DesDataGridViewTextBoxColumn.Width = 222
        '
        'Id2DataGridViewTextBoxColumn
        '
        Me.Id2DataGridViewTextBoxColumn.DataPropertyName = "Id2"
        Me.Id2DataGridViewTextBoxColumn.HeaderText = "Id2"
        Me.Id2DataGridViewTextBoxColumn.Name = "Id2DataGridViewTextBoxColumn"
        Me.Id2DataGridViewTextBoxColumn.Visible = False
        '
        '序号DataGridViewTextBoxColumn
        '
        Me.序号DataGridViewTextBoxColumn.DataPropertyName = "序号"
        Me.序号DataGridViewTextBoxColumn.HeaderText = "序号"
        Me.序号DataGridViewTextBoxColumn.Name = "序号DataGridViewTextBoxColumn"
        Me.序号DataGridViewTextBoxColumn.Visible = False
        '
        'DedlBindingSource
        '
        Me.DedlBindingSource.DataMember = "dedl"
        Me.DedlBindingSource.DataSource = Me.DjeskDataSet
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "定额库前台显示排序"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.DataGridViewX7)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(1006, 385)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 7
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'DataGridViewX7
        '
        Me.DataGridViewX7.AllowUserToAddRows = False
        Me.DataGridViewX7.AutoGenerateColumns = False
        Me.DataGridViewX7.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX7.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewX7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' In the machinery grid, the hidden 型号 column (xinghao) comes after Id2. Column order in
        ' this array is the display order.
        Me.DataGridViewX7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号DataGridViewTextBoxColumn6, Me.机械DataGridViewTextBoxColumn1, Me.台班DataGridViewTextBoxColumn, Me.定额价格DataGridViewTextBoxColumn3, Me.市场价格DataGridViewTextBoxColumn3, Me.成本价格DataGridViewTextBoxColumn3, Me.毛利率DataGridViewTextBoxColumn4, Me.Id2DataGridViewTextBoxColumn6, Me.型号DataGridViewTextBoxColumn3})
        Me.DataGridViewX7.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridViewX7.DataSource = Me.JixieBindingSource
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX7.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewX7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX7.EnableHeadersVisualStyles = False
        Me.DataGridViewX7.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        ' With the input method off, typing into the four catalogue grids (DataGridViewX4 to X7)
        ' goes straight in as Latin characters and digits. DataGridViewX1 to X3 leave the input
        ' method at its default.
        Me.DataGridViewX7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DataGridViewX7.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewX7.Name = "DataGridViewX7"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX7.RowHeadersDefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewX7.RowHeadersWidth = 27
        Me.DataGridViewX7.RowTemplate.Height = 23
        Me.DataGridViewX7.Size = New System.Drawing.Size(1004, 383)
        Me.DataGridViewX7.TabIndex = 6
        '
        '序号DataGridViewTextBoxColumn6
        '
        Me.序号DataGridViewTextBoxColumn6.DataPropertyName = "序号"
        Me.序号DataGridViewTextBoxColumn6.HeaderText = "序号"
        Me.序号DataGridViewTextBoxColumn6.Name = "序号DataGridViewTextBoxColumn6"
        Me.序号DataGridViewTextBoxColumn6.Width = 55
        '
        '机械DataGridViewTextBoxColumn1
        '
        Me.机械DataGridViewTextBoxColumn1.DataPropertyName = "jixie"
        Me.机械DataGridViewTextBoxColumn1.HeaderText = "机械"
        Me.机械DataGridViewTextBoxColumn1.Name = "机械DataGridViewTextBoxColumn1"
        '
        '台班DataGridViewTextBoxColumn
        '
        Me.台班DataGridViewTextBoxColumn.DataPropertyName = "tb"
        Me.台班DataGridViewTextBoxColumn.HeaderText = "台班"
        Me.台班DataGridViewTextBoxColumn.Name = "台班DataGridViewTextBoxColumn"
        Me.台班DataGridViewTextBoxColumn.Width = 55
        '
        '定额价格DataGridViewTextBoxColumn3
        '
        Me.定额价格DataGridViewTextBoxColumn3.DataPropertyName = "jixiebiaozhun"
        Me.定额价格DataGridViewTextBoxColumn3.HeaderText = "定额价格"
        Me.定额价格DataGridViewTextBoxColumn3.Name = "定额价格DataGridViewTextBoxColumn3"
        Me.定额价格DataGridViewTextBoxColumn3.Width = 88
        '
        '市场价格DataGridViewTextBoxColumn3
        '
        Me.市场价格DataGridViewTextBoxColumn3.DataPropertyName = "jixieshichang"
        Me.市场价格DataGridViewTextBoxColumn3.HeaderText = "市场价格"
        Me.市场价格DataGridViewTextBoxColumn3.Name = "市场价格DataGridViewTextBoxColumn3"
        Me.市场价格DataGridViewTextBoxColumn3.Width = 88
        '
        '成本价格DataGridViewTextBoxColumn3
        '
        Me.成本价格DataGridViewTextBoxColumn3.DataPropertyName = "jixiechengben"
        Me.成本价格DataGridViewTextBoxColumn3.HeaderText = "成本价格"
        Me.成本价格DataGridViewTextBoxColumn3.Name = "成本价格DataGridViewTextBoxColumn3"
        Me.成本价格DataGridViewTextBoxColumn3.Width = 88
        '
        '毛利率DataGridViewTextBoxColumn4
        '
        Me.毛利率DataGridViewTextBoxColumn4.DataPropertyName = "maolilv"
        ' The machinery, material and labour grids all bind the margin column to the same field
        ' name, maolilv.
        Me.毛利率DataGridViewTextBoxColumn4.HeaderText = "毛利率%"
        Me.毛利率DataGridViewTextBoxColumn4.Name = "毛利率DataGridViewTextBoxColumn4"
        Me.毛利率DataGridViewTextBoxColumn4.Width = 66
        '
        'Id2DataGridViewTextBoxColumn6
        '
        Me.Id2DataGridViewTextBoxColumn6.DataPropertyName = "Id2"
        Me.Id2DataGridViewTextBoxColumn6.HeaderText = "Id2"
        Me.Id2DataGridViewTextBoxColumn6.Name = "Id2DataGridViewTextBoxColumn6"
        Me.Id2DataGridViewTextBoxColumn6.Visible = False
        '
        '型号DataGridViewTextBoxColumn3
        '
        Me.型号DataGridViewTextBoxColumn3.DataPropertyName = "xinghao"
        Me.型号DataGridViewTextBoxColumn3.HeaderText = "型号"
        Me.型号DataGridViewTextBoxColumn3.Name = "型号DataGridViewTextBoxColumn3"
        Me.型号DataGridViewTextBoxColumn3.Visible = False
        '
        'JixieBindingSource
        '
        Me.JixieBindingSource.DataMember = "jixie"
        Me.JixieBindingSource.DataSource = Me.DjeskDataSet
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "机械目录管理"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.DataGridViewX6)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(1006, 385)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 6
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'DataGridViewX6
        '
        Me.DataGridViewX6.AllowUserToAddRows = False
        Me.DataGridViewX6.AutoGenerateColumns = False
        Me.DataGridViewX6.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewX6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' The auxiliary and main material grids bind the same field names: cailiao, fcdw,
        ' cailiaobiaozhun, cailiaoshichang, cailiaochengben, maolilv, shsl, pinpai, fcgg, xinghao,
        ' gongying, dalei, xiaolei and Id2. The fucai and zhucai tables must both provide every
        ' one of them.
        Me.DataGridViewX6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号DataGridViewTextBoxColumn5, Me.材料名称DataGridViewTextBoxColumn1, Me.单位DataGridViewTextBoxColumn2, Me.定额价格DataGridViewTextBoxColumn2, Me.市场价格DataGridViewTextBoxColumn2, Me.成本价格DataGridViewTextBoxColumn2, Me.毛利率DataGridViewTextBoxColumn3, Me.损耗率DataGridViewTextBoxColumn1, Me.品牌DataGridViewTextBoxColumn2, Me.规格DataGridViewTextBoxColumn2, Me.型号DataGridViewTextBoxColumn2, Me.供应商DataGridViewTextBoxColumn2, Me.大类DataGridViewTextBoxColumn1, Me.小类DataGridViewTextBoxColumn1, Me.Id2DataGridViewTextBoxColumn5})
        Me.DataGridViewX6.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridViewX6.DataSource = Me.FucaiBindingSource
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewX6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX6.EnableHeadersVisualStyles = False
        Me.DataGridViewX6.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DataGridViewX6.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewX6.Name = "DataGridViewX6"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX6.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewX6.RowHeadersWidth = 27
        Me.DataGridViewX6.RowTemplate.Height = 23
        Me.DataGridViewX6.Size = New System.Drawing.Size(1004, 383)
        Me.DataGridViewX6.TabIndex = 5
        '
        '序号DataGridViewTextBoxColumn5
        '
        Me.序号DataGridViewTextBoxColumn5.DataPropertyName = "序号"
        Me.序号DataGridViewTextBoxColumn5.HeaderText = "序号"
        Me.序号DataGridViewTextBoxColumn5.Name = "序号DataGridViewTextBoxColumn5"
        Me.序号DataGridViewTextBoxColumn5.Width = 55
        '
        '材料名称DataGridViewTextBoxColumn1
        '
        Me.材料名称DataGridViewTextBoxColumn1.DataPropertyName = "cailiao"
        Me.材料名称DataGridViewTextBoxColumn1.HeaderText = "材料名称"
        Me.材料名称DataGridViewTextBoxColumn1.Name = "材料名称DataGridViewTextBoxColumn1"
        '
        '单位DataGridViewTextBoxColumn2
        '
        Me.单位DataGridViewTextBoxColumn2.DataPropertyName = "fcdw"
        Me.单位DataGridViewTextBoxColumn2.HeaderText = "单位"
        Me.单位DataGridViewTextBoxColumn2.Name = "单位DataGridViewTextBoxColumn2"
        Me.单位DataGridViewTextBoxColumn2.Width = 55
        '
        '定额价格DataGridViewTextBoxColumn2
        '
        Me.定额价格DataGridViewTextBoxColumn2.DataPropertyName = "cailiaobiaozhun"
        Me.定额价格DataGridViewTextBoxColumn2.HeaderText = "定额价格"
        Me.定额价格DataGridViewTextBoxColumn2.Name = "定额价格DataGridViewTextBoxColumn2"
        Me.定额价格DataGridViewTextBoxColumn2.Width = 88
        '
        '市场价格DataGridViewTextBoxColumn2
        '
        Me.市场价格DataGridViewTextBoxColumn2.DataPropertyName = "cailiaoshichang"
        Me.市场价格DataGridViewTextBoxColumn2.HeaderText = "市场价格"
        Me.市场价格DataGridViewTextBoxColumn2.Name = "市场价格DataGridViewTextBoxColumn2"
        Me.市场价格DataGridViewTextBoxColumn2.Width = 88
        '
        '成本价格DataGridViewTextBoxColumn2
        '
        Me.成本价格DataGridViewTextBoxColumn2.DataPropertyName = "cailiaochengben"
        Me.成本价格DataGridViewTextBoxColumn2.HeaderText = "成本价格"
        Me.成本价格DataGridViewTextBoxColumn2.Name = "成本价格DataGridViewTextBoxColumn2"
        Me.成本价格DataGridViewTextBoxColumn2.Width = 88
        '
        '毛利率DataGridViewTextBoxColumn3
        '
        Me.毛利率DataGridViewTextBoxColumn3.DataPropertyName = "maolilv"
        Me.毛利率DataGridViewTextBoxColumn3.HeaderText = "毛利率%"
        Me.毛利率DataGridViewTextBoxColumn3.Name = "毛利率DataGridViewTextBoxColumn3"
        Me.毛利率DataGridViewTextBoxColumn3.Width = 66
        '
        '损耗率DataGridViewTextBoxColumn1
        '
        Me.损耗率DataGridViewTextBoxColumn1.DataPropertyName = "shsl"
        ' The loss-rate column is bound to shsl in both material grids.
        Me.损耗率DataGridViewTextBoxColumn1.HeaderText = "损耗率%"
        Me.损耗率DataGridViewTextBoxColumn1.Name = "损耗率DataGridViewTextBoxColumn1"
        Me.损耗率DataGridViewTextBoxColumn1.Width = 66
        '
        '品牌DataGridViewTextBoxColumn2
        '
        Me.品牌DataGridViewTextBoxColumn2.DataPropertyName = "pinpai"
        Me.品牌DataGridViewTextBoxColumn2.HeaderText = "品牌"
        Me.品牌DataGridViewTextBoxColumn2.Name = "品牌DataGridViewTextBoxColumn2"
        '
        '规格DataGridViewTextBoxColumn2
        '
        Me.规格DataGridViewTextBoxColumn2.DataPropertyName = "fcgg"
        Me.规格DataGridViewTextBoxColumn2.HeaderText = "规格"
        Me.规格DataGridViewTextBoxColumn2.Name = "规格DataGridViewTextBoxColumn2"
        '
        '型号DataGridViewTextBoxColumn2
        '
        Me.型号DataGridViewTextBoxColumn2.DataPropertyName = "xinghao"
        Me.型号DataGridViewTextBoxColumn2.HeaderText = "型号"
        Me.型号DataGridViewTextBoxColumn2.Name = "型号DataGridViewTextBoxColumn2"
        '
        '供应商DataGridViewTextBoxColumn2
        '
        Me.供应商DataGridViewTextBoxColumn2.DataPropertyName = "gongying"
        Me.供应商DataGridViewTextBoxColumn2.HeaderText = "供应商"
        Me.供应商DataGridViewTextBoxColumn2.Name = "供应商DataGridViewTextBoxColumn2"
        '
        '大类DataGridViewTextBoxColumn1
        '
        Me.大类DataGridViewTextBoxColumn1.DataPropertyName = "dalei"
        Me.大类DataGridViewTextBoxColumn1.HeaderText = "大类"
        Me.大类DataGridViewTextBoxColumn1.Name = "大类DataGridViewTextBoxColumn1"
        Me.大类DataGridViewTextBoxColumn1.Visible = False
        '
        '小类DataGridViewTextBoxColumn1
        '
        Me.小类DataGridViewTextBoxColumn1.DataPropertyName = "xiaolei"
        Me.小类DataGridViewTextBoxColumn1.HeaderText = "小类"
        Me.小类DataGridViewTextBoxColumn1.Name = "小类DataGridViewTextBoxColumn1"
        Me.小类DataGridViewTextBoxColumn1.Visible = False
        '
        'Id2DataGridViewTextBoxColumn5
        '
        Me.Id2DataGridViewTextBoxColumn5.DataPropertyName = "Id2"
        Me.Id2DataGridViewTextBoxColumn5.HeaderText = "Id2"
        Me.Id2DataGridViewTextBoxColumn5.Name = "Id2DataGridViewTextBoxColumn5"
        Me.Id2DataGridViewTextBoxColumn5.Visible = False
        '
        'FucaiBindingSource
        '
        Me.FucaiBindingSource.DataMember = "fucai"
        Me.FucaiBindingSource.DataSource = Me.DjeskDataSet
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "辅材目录管理"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.DataGridViewX5)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(1006, 385)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'DataGridViewX5
        '
        Me.DataGridViewX5.AllowUserToAddRows = False
        Me.DataGridViewX5.AutoGenerateColumns = False
        Me.DataGridViewX5.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewX5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' These are the same fields as the auxiliary grid, bound here to the zhucai table through
        ' ZhucaiBindingSource.
        Me.DataGridViewX5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号DataGridViewTextBoxColumn4, Me.材料名称DataGridViewTextBoxColumn, Me.单位DataGridViewTextBoxColumn1, Me.定额价格DataGridViewTextBoxColumn1, Me.市场价格DataGridViewTextBoxColumn1, Me.成本价格DataGridViewTextBoxColumn1, Me.毛利率DataGridViewTextBoxColumn2, Me.损耗率DataGridViewTextBoxColumn, Me.品牌DataGridViewTextBoxColumn1, Me.规格DataGridViewTextBoxColumn1, Me.型号DataGridViewTextBoxColumn1, Me.供应商DataGridViewTextBoxColumn1, Me.大类DataGridViewTextBoxColumn, Me.小类DataGridViewTextBoxColumn, Me.Id2DataGridViewTextBoxColumn4})
        Me.DataGridViewX5.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridViewX5.DataSource = Me.ZhucaiBindingSource
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewX5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX5.EnableHeadersVisualStyles = False
        Me.DataGridViewX5.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DataGridViewX5.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewX5.Name = "DataGridViewX5"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX5.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewX5.RowHeadersWidth = 27
        Me.DataGridViewX5.RowTemplate.Height = 23
        Me.DataGridViewX5.Size = New System.Drawing.Size(1004, 383)
        Me.DataGridViewX5.TabIndex = 5
        '
        '序号DataGridViewTextBoxColumn4
        '
        Me.序号DataGridViewTextBoxColumn4.DataPropertyName = "序号"
        Me.序号DataGridViewTextBoxColumn4.HeaderText = "序号"
        Me.序号DataGridViewTextBoxColumn4.Name = "序号DataGridViewTextBoxColumn4"
        Me.序号DataGridViewTextBoxColumn4.Width = 55
        '
        '材料名称DataGridViewTextBoxColumn
        '
        Me.材料名称DataGridViewTextBoxColumn.DataPropertyName = "cailiao"
        Me.材料名称DataGridViewTextBoxColumn.HeaderText = "材料名称"
        Me.材料名称DataGridViewTextBoxColumn.Name = "材料名称DataGridViewTextBoxColumn"
        '
        '单位DataGridViewTextBoxColumn1
        '
        Me.单位DataGridViewTextBoxColumn1.DataPropertyName = "fcdw"
        Me.单位DataGridViewTextBoxColumn1.HeaderText = "单位"
        Me.单位DataGridViewTextBoxColumn1.Name = "单位DataGridViewTextBoxColumn1"
        Me.单位DataGridViewTextBoxColumn1.Width = 55
        '
        '定额价格DataGridViewTextBoxColumn1
        '
        Me.定额价格DataGridViewTextBoxColumn1.DataPropertyName = "cailiaobiaozhun"
        Me.定额价格DataGridViewTextBoxColumn1.HeaderText = "定额价格"
        Me.定额价格DataGridViewTextBoxColumn1.Name = "定额价格DataGridViewTextBoxColumn1"
        Me.定额价格DataGridViewTextBoxColumn1.Width = 88
        '
        '市场价格DataGridViewTextBoxColumn1
        '
        Me.市场价格DataGridViewTextBoxColumn1.DataPropertyName = "cailiaoshichang"
        Me.市场价格DataGridViewTextBoxColumn1.HeaderText = "市场价格"
        Me.市场价格DataGridViewTextBoxColumn1.Name = "市场价格DataGridViewTextBoxColumn1"
        Me.市场价格DataGridViewTextBoxColumn1.Width = 88
        '
        '成本价格DataGridViewTextBoxColumn1
        '
        Me.成本价格DataGridViewTextBoxColumn1.DataPropertyName = "cailiaochengben"
        Me.成本价格DataGridViewTextBoxColumn1.HeaderText = "成本价格"
        Me.成本价格DataGridViewTextBoxColumn1.Name = "成本价格DataGridViewTextBoxColumn1"
        Me.成本价格DataGridViewTextBoxColumn1.Width = 88
        '
        '毛利率DataGridViewTextBoxColumn2
        '
        Me.毛利率DataGridViewTextBoxColumn2.DataPropertyName = "maolilv"
        Me.毛利率DataGridViewTextBoxColumn2.HeaderText = "毛利率%"
        Me.毛利率DataGridViewTextBoxColumn2.Name = "毛利率DataGridViewTextBoxColumn2"
        Me.毛利率DataGridViewTextBoxColumn2.Width = 66
        '
        '损耗率DataGridViewTextBoxColumn
        '
        Me.损耗率DataGridViewTextBoxColumn.DataPropertyName = "shsl"
        Me.损耗率DataGridViewTextBoxColumn.HeaderText = "损耗率%"
        Me.损耗率DataGridViewTextBoxColumn.Name = "损耗率DataGridViewTextBoxColumn"
        Me.损耗率DataGridViewTextBoxColumn.Width = 66
        '
        '品牌DataGridViewTextBoxColumn1
        '
        Me.品牌DataGridViewTextBoxColumn1.DataPropertyName = "pinpai"
        Me.品牌DataGridViewTextBoxColumn1.HeaderText = "品牌"
        Me.品牌DataGridViewTextBoxColumn1.Name = "品牌DataGridViewTextBoxColumn1"
        '
        '规格DataGridViewTextBoxColumn1
        '
        Me.规格DataGridViewTextBoxColumn1.DataPropertyName = "fcgg"
        Me.规格DataGridViewTextBoxColumn1.HeaderText = "规格"
        Me.规格DataGridViewTextBoxColumn1.Name = "规格DataGridViewTextBoxColumn1"
        '
        '型号DataGridViewTextBoxColumn1
        '
        Me.型号DataGridViewTextBoxColumn1.DataPropertyName = "xinghao"
        Me.型号DataGridViewTextBoxColumn1.HeaderText = "型号"
        Me.型号DataGridViewTextBoxColumn1.Name = "型号DataGridViewTextBoxColumn1"
        '
        '供应商DataGridViewTextBoxColumn1
        '
        Me.供应商DataGridViewTextBoxColumn1.DataPropertyName = "gongying"
        Me.供应商DataGridViewTextBoxColumn1.HeaderText = "供应商"
        Me.供应商DataGridViewTextBoxColumn1.Name = "供应商DataGridViewTextBoxColumn1"
        '
        '大类DataGridViewTextBoxColumn
        '
        Me.大类DataGridViewTextBoxColumn.DataPropertyName = "dalei"
        Me.大类DataGridViewTextBoxColumn.HeaderText = "大类"
        Me.大类DataGridViewTextBoxColumn.Name = "大类DataGridViewTextBoxColumn"
        Me.大类DataGridViewTextBoxColumn.Visible = False
        '
        '小类DataGridViewTextBoxColumn
        '
        Me.小类DataGridViewTextBoxColumn.DataPropertyName = "xiaolei"
        Me.小类DataGridViewTextBoxColumn.HeaderText = "小类"
        Me.小类DataGridViewTextBoxColumn.Name = "小类DataGridViewTextBoxColumn"
        Me.小类DataGridViewTextBoxColumn.Visible = False
        '
        'Id2DataGridViewTextBoxColumn4
        '
        Me.Id2DataGridViewTextBoxColumn4.DataPropertyName = "Id2"
        Me.Id2DataGridViewTextBoxColumn4.HeaderText = "Id2"
        Me.Id2DataGridViewTextBoxColumn4.Name = "Id2DataGridViewTextBoxColumn4"
        Me.Id2DataGridViewTextBoxColumn4.Visible = False
        '
        'ZhucaiBindingSource
        '
        Me.ZhucaiBindingSource.DataMember = "zhucai"
        Me.ZhucaiBindingSource.DataSource = Me.DjeskDataSet
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "主材目录管理"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.DataGridViewX4)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(1006, 385)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'DataGridViewX4
        '
        Me.DataGridViewX4.AllowUserToAddRows = False
        Me.DataGridViewX4.AutoGenerateColumns = False
        Me.DataGridViewX4.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewX4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号DataGridViewTextBoxColumn3, Me.工种DataGridViewTextBoxColumn, Me.级别DataGridViewTextBoxColumn, Me.单位DataGridViewTextBoxColumn, Me.定额价格DataGridViewTextBoxColumn, Me.市场价格DataGridViewTextBoxColumn, Me.成本价格DataGridViewTextBoxColumn, Me.毛利率DataGridViewTextBoxColumn1, Me.Id2DataGridViewTextBoxColumn3})
        Me.DataGridViewX4.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridViewX4.DataSource = Me.RengongBindingSource
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX4.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewX4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX4.EnableHeadersVisualStyles = False
        Me.DataGridViewX4.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DataGridViewX4.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewX4.Name = "DataGridViewX4"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle44.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX4.RowHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewX4.RowHeadersWidth = 27
        Me.DataGridViewX4.RowTemplate.Height = 23
        Me.DataGridViewX4.Size = New System.Drawing.Size(1004, 383)
        Me.DataGridViewX4.TabIndex = 5
        '
        '序号DataGridViewTextBoxColumn3
        '
        Me.序号DataGridViewTextBoxColumn3.DataPropertyName = "序号"
        Me.序号DataGridViewTextBoxColumn3.HeaderText = "序号"
        Me.序号DataGridViewTextBoxColumn3.Name = "序号DataGridViewTextBoxColumn3"
        Me.序号DataGridViewTextBoxColumn3.Width = 55
        '
        '工种DataGridViewTextBoxColumn
        '
        Me.工种DataGridViewTextBoxColumn.DataPropertyName = "gzl5"
        Me.工种DataGridViewTextBoxColumn.HeaderText = "工种"
        Me.工种DataGridViewTextBoxColumn.Name = "工种DataGridViewTextBoxColumn"
        Me.工种DataGridViewTextBoxColumn.Width = 77
        '
        '级别DataGridViewTextBoxColumn
        '
        Me.级别DataGridViewTextBoxColumn.DataPropertyName = "gzl2"
        Me.级别DataGridViewTextBoxColumn.HeaderText = "级别"
        Me.级别DataGridViewTextBoxColumn.Name = "级别DataGridViewTextBoxColumn"
        ' 级别 is hidden but keeps its binding to gzl2, so its value can still be read from each
        ' row.
        Me.级别DataGridViewTextBoxColumn.Visible = False
        Me.级别DataGridViewTextBoxColumn.Width = 77
        '
        '单位DataGridViewTextBoxColumn
        '
        Me.单位DataGridViewTextBoxColumn.DataPropertyName = "gzl4"
        Me.单位DataGridViewTextBoxColumn.HeaderText = "单位"
        Me.单位DataGridViewTextBoxColumn.Name = "单位DataGridViewTextBoxColumn"
        Me.单位DataGridViewTextBoxColumn.Width = 66
        '
        '定额价格DataGridViewTextBoxColumn
        '
        Me.定额价格DataGridViewTextBoxColumn.DataPropertyName = "rengongbiaozhun"
        Me.定额价格DataGridViewTextBoxColumn.HeaderText = "定额价格"
        Me.定额价格DataGridViewTextBoxColumn.Name = "定额价格DataGridViewTextBoxColumn"
        '
        '市场价格DataGridViewTextBoxColumn
        '
        Me.市场价格DataGridViewTextBoxColumn.DataPropertyName = "rengongshichang"
        Me.市场价格DataGridViewTextBoxColumn.HeaderText = "市场价格"
        Me.市场价格DataGridViewTextBoxColumn.Name = "市场价格DataGridViewTextBoxColumn"
        '
        '成本价格DataGridViewTextBoxColumn
        '
        Me.成本价格DataGridViewTextBoxColumn.DataPropertyName = "rengongchengben"
        Me.成本价格DataGridViewTextBoxColumn.HeaderText = "成本价格"
        Me.成本价格DataGridViewTextBoxColumn.Name = "成本价格DataGridViewTextBoxColumn"
        '
        '毛利率DataGridViewTextBoxColumn1
        '
        Me.毛利率DataGridViewTextBoxColumn1.DataPropertyName = "maolilv"
        Me.毛利率DataGridViewTextBoxColumn1.HeaderText = "毛利率%"
        Me.毛利率DataGridViewTextBoxColumn1.Name = "毛利率DataGridViewTextBoxColumn1"
        '
        'Id2DataGridViewTextBoxColumn3
        '
        Me.Id2DataGridViewTextBoxColumn3.DataPropertyName = "Id2"
        Me.Id2DataGridViewTextBoxColumn3.HeaderText = "Id2"
        Me.Id2DataGridViewTextBoxColumn3.Name = "Id2DataGridViewTextBoxColumn3"
        Me.Id2DataGridViewTextBoxColumn3.Visible = False
        '
        'RengongBindingSource
        '
        Me.RengongBindingSource.DataMember = "rengong"
        Me.RengongBindingSource.DataSource = Me.DjeskDataSet
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "人工目录管理"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.ToolStripButton29, Me.ToolStripSeparator11, Me.ToolStripButton7, Me.ToolStripSeparator12, Me.ToolStripButton31, Me.ToolStripButton32, Me.ToolStripButton33, Me.ToolStripButton34, Me.ToolStripSeparator13, Me.ToolStripButton35, Me.ToolStripButton36, Me.ToolStripButton37, Me.ToolStripButton38, Me.ToolStripButton39, Me.ToolStripSeparator14, Me.ToolStripButton40, Me.ToolStripButton41, Me.ToolStripButton43, Me.ToolStripButton44, Me.ToolStripButton45, Me.ToolStripSeparator15, Me.ToolStripButton42})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(1006, 35)
        Me.ToolStrip3.TabIndex = 9
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 35)
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.Image = CType(resources.GetObject("ToolStripButton29.Image"), System.Drawing.Image)
        ' Magenta pixels in the button image are drawn as transparent.
        Me.ToolStripButton29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton29.Text = "保    存"
        Me.ToolStripButton29.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton29.ToolTipText = "提交因修改而变动的所有数据"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 35)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = My.Resources.Resources.Image00624
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton7.Text = "查 询"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        ' The tooltip says 查 询 also reloads data. With ClearBeforeFill on, a reload replaces the
        ' rows in the table instead of adding to them.
        Me.ToolStripButton7.ToolTipText = "查询或重新装入定额数据"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 35)
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.Image = CType(resources.GetObject("ToolStripButton31.Image"), System.Drawing.Image)
        Me.ToolStripButton31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton31.Text = "编 辑"
        Me.ToolStripButton31.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton31.ToolTipText = "修改所选数据"
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.Image = CType(resources.GetObject("ToolStripButton32.Image"), System.Drawing.Image)
        Me.ToolStripButton32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton32.Text = "新 增"
        Me.ToolStripButton32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton32.ToolTipText = "新增所选数据"
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.Image = My.Resources.Resources.Image00644
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton33.Text = "删 除"
        Me.ToolStripButton33.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton33.ToolTipText = "删除所选数据"
        '
        'ToolStripButton34
        '
        Me.ToolStripButton34.Image = CType(resources.GetObject("ToolStripButton34.Image"), System.Drawing.Image)
        Me.ToolStripButton34.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton34.Name = "ToolStripButton34"
        Me.ToolStripButton34.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton34.Text = "前 插"
        Me.ToolStripButton34.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton34.ToolTipText = "前部插入数据"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 35)
        '
        'ToolStripButton35
        '
        Me.ToolStripButton35.Image = My.Resources.Resources.Image021641
        Me.ToolStripButton35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton35.Name = "ToolStripButton35"
        Me.ToolStripButton35.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton35.Text = "升 序"
        Me.ToolStripButton35.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.Image = CType(resources.GetObject("ToolStripButton36.Image"), System.Drawing.Image)
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton36.Text = "降 序"
        Me.ToolStripButton36.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton36.ToolTipText = "降 序"
        '
        'ToolStripButton37
        '
        Me.ToolStripButton37.Image = CType(resources.GetObject("ToolStripButton37.Image"), System.Drawing.Image)
        Me.ToolStripButton37.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton37.Name = "ToolStripButton37"
        Me.ToolStripButton37.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton37.Text = "打印预览"
        Me.ToolStripButton37.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton37.ToolTipText = "打印预览"
        '
        'ToolStripButton38
        '
        Me.ToolStripButton38.Image = CType(resources.GetObject("ToolStripButton38.Image"), System.Drawing.Image)
        Me.ToolStripButton38.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton38.Name = "ToolStripButton38"
        Me.ToolStripButton38.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton38.Text = "打印报表"
        Me.ToolStripButton38.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton38.ToolTipText = "直接打印报表"
        '
        'ToolStripButton39
        '
        Me.ToolStripButton39.Image = CType(resources.GetObject("ToolStripButton39.Image"), System.Drawing.Image)
        Me.ToolStripButton39.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton39.Name = "ToolStripButton39"
        Me.ToolStripButton39.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton39.Text = "导出数据"
        Me.ToolStripButton39.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton39.ToolTipText = "导出部分工程量的数据"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 35)
        '
        'ToolStripButton40
        '
        Me.ToolStripButton40.Image = CType(resources.GetObject("ToolStripButton40.Image"), System.Drawing.Image)
        Me.ToolStripButton40.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton40.Name = "ToolStripButton40"
        Me.ToolStripButton40.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton40.Text = "上 移"
        Me.ToolStripButton40.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton40.ToolTipText = "上移所选数据"
        '
        'ToolStripButton41
        '
        Me.ToolStripButton41.Image = CType(resources.GetObject("ToolStripButton41.Image"), System.Drawing.Image)
        Me.ToolStripButton41.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton41.Name = "ToolStripButton41"
        Me.ToolStripButton41.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton41.Text = "下 移"
        Me.ToolStripButton41.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton41.ToolTipText = "下移所选数据"
        '
        'ToolStripButton43
        '
        Me.ToolStripButton43.Name = "ToolStripButton43"
        Me.ToolStripButton43.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton43.Text = "首 行"
        Me.ToolStripButton43.ToolTipText = "转到第一行"
        '
        'ToolStripButton44
        '
        Me.ToolStripButton44.Name = "ToolStripButton44"
        Me.ToolStripButton44.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton44.Text = "末 行"
        Me.ToolStripButton44.ToolTipText = "转到最后一行"
        '
        'ToolStripButton45
        '
        Me.ToolStripButton45.Name = "ToolStripButton45"
        Me.ToolStripButton45.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton45.Text = "编 号"
        Me.ToolStripButton45.ToolTipText = "重新编排序号"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 35)
        '
        'ToolStripButton42
        '
        Me.ToolStripButton42.Image = CType(resources.GetObject("ToolStripButton42.Image"), System.Drawing.Image)
        Me.ToolStripButton42.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton42.Name = "ToolStripButton42"
        Me.ToolStripButton42.Size = New System.Drawing.Size(33, 32)
        Me.ToolStripButton42.Text = "帮 助"
        Me.ToolStripButton42.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DedlTableAdapter
        '
        Me.DedlTableAdapter.ClearBeforeFill = True
        '
        'DetreeTableAdapter
        '
        Me.DetreeTableAdapter.ClearBeforeFill = True
        '
        'DingekuTableAdapter
        '
        Me.DingekuTableAdapter.ClearBeforeFill = True
        '
        'RengongTableAdapter
        '
        Me.RengongTableAdapter.ClearBeforeFill = True
        '
        'ZhucaiTableAdapter
        '
        Me.ZhucaiTableAdapter.ClearBeforeFill = True
        '
        'FucaiTableAdapter
        '
        Me.FucaiTableAdapter.ClearBeforeFill = True
        '
        'JixieTableAdapter
        '
        Me.JixieTableAdapter.ClearBeforeFill = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        ' Sizes in this method are scaled by the ratio of the running font to a 6×12 reference
        ' font. On a larger font or higher DPI, every position and size grows by the same ratio.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 449)
        ' ToolStrip3 docks to the top by default. TabControl1 is anchored on all four sides from y
        ' = 38, so it resizes with the form while staying below the toolbar.
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        ' The form opens maximized. The centred start position only applies when the window is
        ' restored to its 1006×449 client size.
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        ' ResumeLayout(False) re-enables layout without running it for each control. The two
        ' PerformLayout calls at the end then lay out the toolbar and the form once, with all
        ' values in place.
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.DingekuBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DjeskDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPane2.ResumeLayout(False)
        Me.NavigationPanePanel11.ResumeLayout(False)
        Me.NavigationPanePanel6.ResumeLayout(False)
        Me.NavigationPanePanel10.ResumeLayout(False)
        Me.NavigationPanePanel9.ResumeLayout(False)
        Me.NavigationPanePanel8.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetreeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DedlBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.DataGridViewX7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JixieBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel6.ResumeLayout(False)
        CType(Me.DataGridViewX6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FucaiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.DataGridViewX5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZhucaiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RengongBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        ' ToolStrip3 is laid out here, before the form, so that its final height is known when the
        ' form positions TabControl1 beneath it.
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class

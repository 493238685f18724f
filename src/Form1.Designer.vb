<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

    'Windows 窗体设计器所必需的
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _mainTabControl As DevComponents.DotNetBar.TabControl
    Friend WithEvents _secondTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents _secondTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents _firstTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents _firstTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents _thirdTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents _thirdTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents _fourthTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents _fifthTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents _fifthTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents _sixthTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents _seventhTabPanel As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents _seventhTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents _sixthGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents _fifthGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents _fourthGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents _thirdGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents _firstGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents _secondGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents _seventhGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents _thirdToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents _toolbarSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolbarButton29 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolbarButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolbarButton31 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarButton32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarButton33 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarButton34 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolbarButton35 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarButton36 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarButton37 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarButton38 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarButton39 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolbarButton40 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarButton41 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolbarSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolbarButton42 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _quotaDataSet As ribbonpad.djeskDataSet
    Friend WithEvents _quotaItemBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _quotaItemTableAdapter As ribbonpad.djeskDataSetTableAdapters.dedlTableAdapter
    Friend WithEvents _quotaTreeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _quotaTreeTableAdapter As ribbonpad.djeskDataSetTableAdapters.detreeTableAdapter
    Friend WithEvents _fixedAmountBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _fixedAmountTableAdapter As ribbonpad.djeskDataSetTableAdapters.dingekuTableAdapter
    Friend WithEvents _laborBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _laborTableAdapter As ribbonpad.djeskDataSetTableAdapters.rengongTableAdapter
    Friend WithEvents _mainMaterialBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _mainMaterialTableAdapter As ribbonpad.djeskDataSetTableAdapters.zhucaiTableAdapter
    Friend WithEvents _auxMaterialBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _auxMaterialTableAdapter As ribbonpad.djeskDataSetTableAdapters.fucaiTableAdapter
    Friend WithEvents _machineBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _machineTableAdapter As ribbonpad.djeskDataSetTableAdapters.jixieTableAdapter
    Friend WithEvents _gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _editQuotaMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _serialNumberColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _materialNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _unitColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quotaPriceColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _marketPriceColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _costPriceColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _grossMarginColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _wastageRateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _brandColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _specificationColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _modelColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _supplierColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _majorCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _minorCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _idColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _addQuotaSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _addQuotaMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _deleteQuotaMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _navigationPane As DevComponents.DotNetBar.NavigationPane
    Friend WithEvents _navigationPanel11 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents _buttonItem96 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _navigationPanel13 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents _navigationPanel12 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents _navigationPanel6 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents _buttonX26 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents _labelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReflectionImage17 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents _navigationPanel10 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents ButtonX44 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents _labelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents _reflectionImage20 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents _navigationPanel9 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents _buttonX43 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents _labelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents _reflectionImage19 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents _navigationPanel8 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents ButtonX42 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents _labelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents _reflectionImage18 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents _navigationPanel7 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents _navigationTree As System.Windows.Forms.TreeView
    Friend WithEvents _showFrontSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _showFrontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _hideFrontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolbarSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _showHiddenFrontItemsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _hideHiddenFrontItemsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ykeyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _descriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _serialNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 序号DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _tradeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _gradeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _unitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quotaPriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _marketPriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 成本价格DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _grossMarginColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _idColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 序号DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _machineryColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _machineShiftColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quotaPriceColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _marketPriceColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _costPriceColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 毛利率DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id2DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _modelColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _serialNumberColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _materialNameColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _unitColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quotaPriceColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _marketPriceColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _costPriceColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _grossMarginColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _wastageRateColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _brandColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _specificationColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _modelColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _supplierColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _majorCategoryColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _minorCategoryColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _idColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _serialNumberColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _certificateCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _certificateTitleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quotaCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _noteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _remarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _idColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _serialNumberColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _budgetCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quotaCodeColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _workItemNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _unitColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quotaBaseRateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _marketPriceTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _costPriceTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _grossMarginTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _laborColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _materialColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _machineryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _compositeLaborDaysColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _mainMaterialContentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _auxMaterialContentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _machineryContentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _itemFeatureColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _ruleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _brandColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _specificationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _modelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _supplierColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _otherColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _idColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn

    Public SourceX5 As Object
    Public SourceX6 As Object
    Public SourceX2 As Object
    Public SourceX1 As Object
    Public DataSource As Object
    Public biaorg As Object
    Public _feeTable As Object
    Public SourceX7 As Object
    Public fzhang As Integer
    Public SelectedColumnCount As Integer
    Public fuzhi_shuzu_dangyuange As String(,)

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents 乙供电工TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供电工TableAdapter
    Friend WithEvents 乙供木工BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 乙供木工TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供木工TableAdapter
    Friend WithEvents 乙供瓦工BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 乙供瓦工TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供瓦工TableAdapter
    Friend WithEvents 乙供普工BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 乙供普工TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供普工TableAdapter
    Friend WithEvents 乙供油漆工BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 乙供油漆工TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供油漆工TableAdapter
    Friend WithEvents 乙供其他工BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 乙供其他工TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供其他工TableAdapter
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ButtonItem83 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem92 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem119 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem150 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem122 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem123 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem124 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem125 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem172 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem173 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem174 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem175 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem176 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem177 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem178 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem179 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem180 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem181 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem182 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem183 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem184 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem185 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem186 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem187 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem188 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem189 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem151 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem190 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem191 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem192 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem193 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem194 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem195 As DevComponents.DotNetBar.ButtonItem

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
    'Repetitive items (ribbon buttons, grid columns, tabs, tree nodes) are created one to a line.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        '
        'The ribbon: its buttons, check boxes and colour picker, its bars, pages and tabs
        '
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem1", .Text = "新建"}
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem2", .Text = "打开"}
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem3", .Text = "打开工程文件"}
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem4", .Text = "保存"}
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem5", .Text = "另存为"}
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem6", .Text = "关闭"}
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem7", .Text = "退出"}
        Me.ButtonItem152 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem152", .Text = ""}
        Me.ButtonItem153 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem153", .Text = ""}
        Me.ButtonItem154 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem154", .Text = ""}
        Me.ButtonItem155 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem155", .Text = ""}
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem19", .Text = ""}
        Me.ButtonItem50 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem50", .Text = ""}
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem8", .Text = "载入数据"}
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem9", .Text = "工程详情"}
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem10", .Text = "定额库"}
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem11", .Text = "参数设置"}
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem12", .Text = "对话框"}
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem13", .Text = "视图"}
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem14", .Text = "工具"}
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem15", .Text = "复制行"}
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem16", .Text = "粘贴行"}
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem18", .Text = "插入复制行"}
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem20", .Text = "剪切行"}
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem21", .Text = "粘贴替换"}
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem22", .Text = "上方插入"}
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem23", .Text = "下方插入"}
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem24", .Text = "插入空行"}
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem25", .Text = "删除行"}
        Me.ButtonItem26 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem26", .Text = "删除记录"}
        Me.ButtonItem222 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem222", .Text = "首行"}
        Me.ButtonItem223 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem223", .Text = "末行"}
        Me.ButtonItem224 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem224", .Text = "上移"}
        Me.ButtonItem225 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem225", .Text = "下移"}
        Me.ButtonItem132 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem132", .Text = "上一页"}
        Me.ButtonItem133 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem133", .Text = "下一页"}
        Me.ButtonItem27 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem27", .Text = "标记不计项"}
        Me.ButtonItem28 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem28", .Text = "取消标记"}
        Me.ButtonItem29 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem29", .Text = "反选标记"}
        Me.ButtonItem30 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem30", .Text = "全部取消标记"}
        Me.ButtonItem31 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem31", .Text = "按行检查"}
        Me.ButtonItem32 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem32", .Text = "刷新表格"}
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem33", .Text = "明细行"}
        Me.ButtonItem34 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem34", .Text = "行筛选"}
        Me.ButtonItem35 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem35", .Text = "剪切"}
        Me.ButtonItem36 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem36", .Text = "构件库"}
        Me.ButtonItem37 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem37", .Text = "添加算式"}
        Me.ButtonItem38 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem38", .Text = "删除并重算"}
        Me.ButtonItem39 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem39", .Text = "示例单位"}
        Me.ButtonItem40 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem40", .Text = "清空构件"}
        Me.ButtonItem41 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem41", .Text = "生成 量单"}
        Me.ButtonItem42 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem42", .Text = "生成 单体预算 （2）"}
        Me.ButtonItem43 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem43", .Text = "生成 表7 清单报价汇总单"}
        Me.ButtonItem44 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem44", .Text = "生成 jgfcgsb"}
        Me.ButtonItem122 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem122", .Text = "量单"}
        Me.ButtonItem45 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem45", .Text = "单体预算"}
        Me.ButtonItem123 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem123", .Text = "单体预算 （2）"}
        Me.ButtonItem124 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem124", .Text = "单体预算 （3）"}
        Me.ButtonItem125 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem125", .Text = "单体预算表"}
        Me.ButtonItem151 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem151", .Text = "表5"}
        Me.ButtonItem172 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem172", .Text = "表6-6"}
        Me.ButtonItem173 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem173", .Text = "表6-6（2）"}
        Me.ButtonItem174 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem174", .Text = "表7 清单报价汇总单"}
        Me.ButtonItem175 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem175", .Text = "表7-1 清单报价单"}
        Me.ButtonItem176 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem176", .Text = "汇总表"}
        Me.ButtonItem177 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem177", .Text = "清单报价单"}
        Me.ButtonItem178 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem178", .Text = "rgjc"}
        Me.ButtonItem179 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem179", .Text = "zcjc"}
        Me.ButtonItem180 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem180", .Text = "fcjc"}
        Me.ButtonItem181 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem181", .Text = "jxjc"}
        Me.ButtonItem182 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem182", .Text = "jgrg"}
        Me.ButtonItem183 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem183", .Text = "jgzc"}
        Me.ButtonItem184 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem184", .Text = "jgfc"}
        Me.ButtonItem185 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem185", .Text = "jgjx"}
        Me.ButtonItem186 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem186", .Text = "清单报价书封面"}
        Me.ButtonItem187 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem187", .Text = "jgzcgsb"}
        Me.ButtonItem188 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem188", .Text = "jgzcgsb2"}
        Me.ButtonItem189 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem189", .Text = "jgfcgsb"}
        Me.ButtonItem46 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem46", .Text = "表1-5 乙供人工工资价格表"}
        Me.ButtonItem47 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem47", .Text = "乙供人工汇总表"}
        Me.ButtonItem48 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem48", .Text = "1-5表"}
        Me.ButtonItem49 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem49", .Text = "1-5表汇总表"}
        Me.ButtonItem83 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem83", .Text = "表1-2表"}
        Me.ButtonItem92 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem92", .Text = "表1-2汇总表"}
        Me.ButtonItem119 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem119", .Text = "1-3表"}
        Me.ButtonItem150 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem150", .Text = "1-3表汇总表"}
        Me.ButtonItem190 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem190", .Text = "1-5表人工明细表"}
        Me.ButtonItem191 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem191", .Text = "1-5表人工汇总表"}
        Me.ButtonItem192 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem192", .Text = "1-4表主材明细表"}
        Me.ButtonItem193 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem193", .Text = "1-4表汇总表"}
        Me.ButtonItem194 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem194", .Text = "1-2表明细表"}
        Me.ButtonItem195 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem195", .Text = "1-2表汇总表"}
        Me.ButtonItem51 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem51", .Text = "1-3表"}
        Me.ButtonItem52 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem52", .Text = "1-3表汇总表"}
        Me.ButtonItem53 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem53", .Text = "工种数量单价工资"}
        Me.ButtonItem54 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem54", .Text = "乙供木工 工种数量单价工资"}
        Me.ButtonItem55 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem55", .Text = "乙供瓦工 工种数量单价工资"}
        Me.ButtonItem56 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem56", .Text = "乙供普工 工种数量单价工资"}
        Me.ButtonItem57 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem57", .Text = "乙供油漆工 工种数量单价工资"}
        Me.ButtonItem58 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem58", .Text = "乙供其他工 工种数量单价工资"}
        Me.CheckBoxItem3 = New DevComponents.DotNetBar.CheckBoxItem() With {.Name = "CheckBoxItem3", .Text = "导航栏"}
        Me.CheckBoxItem1 = New DevComponents.DotNetBar.CheckBoxItem() With {.Name = "CheckBoxItem1", .Text = "明细栏"}
        Me.CheckBoxItem2 = New DevComponents.DotNetBar.CheckBoxItem() With {.Name = "CheckBoxItem2", .Text = "构件栏"}
        Me.CheckBoxItem4 = New DevComponents.DotNetBar.CheckBoxItem() With {.Name = "CheckBoxItem4", .Text = "展开导航"}
        Me.ButtonItem59 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem59", .Text = "重置布局"}
        Me.ButtonItem60 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem60", .Text = "收起表头"}
        Me.ColorPickerDropDown3 = New DevComponents.DotNetBar.ColorPickerDropDown() With {.Name = "ColorPickerDropDown3", .Text = "行颜色"}
        Me.ButtonItem61 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem61", .Text = "刷新颜色"}
        Me.ButtonItem62 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem62", .Text = "重置颜色"}
        Me.ButtonItem63 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem63", .Text = "预留"}
        Me.ButtonItem64 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem64", .Text = "预留1"}
        Me.ButtonItem65 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem65", .Text = "预留2"}
        Me.ButtonItem66 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem66", .Text = "预留3"}
        Me.ButtonItem67 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem67", .Text = "行数检查"}
        Me.ButtonItem68 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem68", .Text = "嵌入AutoCAD"}
        Me.ButtonItem69 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem69", .Text = "嵌入AutoCAD (2)"}
        Me.ButtonItem70 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem70", .Text = "启动AutoCAD"}
        Me.ButtonItem71 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem71", .Text = "CAD路径"}
        Me.ButtonItem72 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem72", .Text = "转换为DWG"}
        Me.ButtonItem73 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem73", .Text = "保存模型列表"}
        Me.ButtonItem74 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem74", .Text = "插入模型行"}
        Me.ButtonItem75 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem75", .Text = "模型上移"}
        Me.ButtonItem76 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem76", .Text = "模型下移"}
        Me.ButtonItem77 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem77", .Text = "删除模型行"}
        Me.ButtonItem78 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem78", .Text = "清空模型列表"}
        Me.ButtonItem79 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem79", .Text = "应用列表"}
        Me.ButtonItem80 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem80", .Text = "用户文件"}
        Me.ButtonItem81 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem81", .Text = "打开文档"}
        Me.ButtonItem82 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem82", .Text = "打开数据文件"}
        Me.ButtonItem84 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem84", .Text = "选择表结构"}
        Me.ButtonItem85 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem85", .Text = "清空大纲"}
        Me.ButtonItem86 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem86", .Text = "刷新"}
        Me.ButtonItem87 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem87", .Text = "保存参数"}
        Me.ButtonItem88 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem88", .Text = "参数另存为"}
        Me.ButtonItem89 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem89", .Text = "删除参数文件"}
        Me.ButtonItem90 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem90", .Text = "恢复示例参数"}
        Me.ButtonItem91 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem91", .Text = "保存为模板"}
        Me.ButtonItem93 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem93", .Text = "帮助"}
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar2", .Text = "工程"}
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7})
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar3", .Text = "最近的工程"}
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem152, Me.ButtonItem153, Me.ButtonItem154, Me.ButtonItem155, Me.ButtonItem19, Me.ButtonItem50})
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar4", .Text = "数据"}
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem8, Me.ButtonItem9})
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar5", .Text = "窗口"}
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem10, Me.ButtonItem11, Me.ButtonItem12})
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar6", .Text = "转到"}
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem13, Me.ButtonItem14})
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel() With {.Name = "RibbonPanel1"}
        Me.RibbonPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RibbonBar6, Me.RibbonBar5, Me.RibbonBar4, Me.RibbonBar3, Me.RibbonBar2})
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem() With {.Name = "RibbonTabItem1", .Text = "文件", .Panel = Me.RibbonPanel1}
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar7", .Text = "行"}
        Me.RibbonBar7.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem15, Me.ButtonItem16, Me.ButtonItem18, Me.ButtonItem20, Me.ButtonItem21, Me.ButtonItem22, Me.ButtonItem23, Me.ButtonItem24, Me.ButtonItem25, Me.ButtonItem26})
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar8", .Text = "移动"}
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem222, Me.ButtonItem223, Me.ButtonItem224, Me.ButtonItem225, Me.ButtonItem132, Me.ButtonItem133})
        Me.RibbonBar9 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar9", .Text = "标记"}
        Me.RibbonBar9.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem27, Me.ButtonItem28, Me.ButtonItem29, Me.ButtonItem30})
        Me.RibbonBar10 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar10", .Text = "表格"}
        Me.RibbonBar10.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem31, Me.ButtonItem32, Me.ButtonItem33, Me.ButtonItem34, Me.ButtonItem35})
        Me.RibbonBar11 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar11", .Text = "构件"}
        Me.RibbonBar11.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem36, Me.ButtonItem37, Me.ButtonItem38, Me.ButtonItem39, Me.ButtonItem40})
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel() With {.Name = "RibbonPanel2"}
        Me.RibbonPanel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.RibbonBar11, Me.RibbonBar10, Me.RibbonBar9, Me.RibbonBar8, Me.RibbonBar7})
        Me.RibbonTabItem8 = New DevComponents.DotNetBar.RibbonTabItem() With {.Name = "RibbonTabItem8", .Text = "编辑", .Panel = Me.RibbonPanel2}
        Me.RibbonBar12 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar12", .Text = "生成报表"}
        Me.RibbonBar12.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem41, Me.ButtonItem42, Me.ButtonItem43, Me.ButtonItem44})
        Me.RibbonBar13 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar13", .Text = "预算报表"}
        Me.RibbonBar13.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem122, Me.ButtonItem45, Me.ButtonItem123, Me.ButtonItem124, Me.ButtonItem125, Me.ButtonItem151, Me.ButtonItem172, Me.ButtonItem173, Me.ButtonItem174, Me.ButtonItem175, Me.ButtonItem176, Me.ButtonItem177, Me.ButtonItem178, Me.ButtonItem179, Me.ButtonItem180, Me.ButtonItem181, Me.ButtonItem182, Me.ButtonItem183, Me.ButtonItem184, Me.ButtonItem185, Me.ButtonItem186, Me.ButtonItem187, Me.ButtonItem188, Me.ButtonItem189})
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel() With {.Name = "RibbonPanel3"}
        Me.RibbonPanel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.RibbonBar13, Me.RibbonBar12})
        Me.RibbonTabItem4 = New DevComponents.DotNetBar.RibbonTabItem() With {.Name = "RibbonTabItem4", .Text = "报表", .Panel = Me.RibbonPanel3}
        Me.RibbonBar14 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar14", .Text = "乙供报表"}
        Me.RibbonBar14.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem46, Me.ButtonItem47, Me.ButtonItem48, Me.ButtonItem49, Me.ButtonItem83, Me.ButtonItem92, Me.ButtonItem119, Me.ButtonItem150})
        Me.RibbonBar15 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar15", .Text = "人材机报表"}
        Me.RibbonBar15.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem190, Me.ButtonItem191, Me.ButtonItem192, Me.ButtonItem193, Me.ButtonItem194, Me.ButtonItem195, Me.ButtonItem51, Me.ButtonItem52, Me.ButtonItem53, Me.ButtonItem54, Me.ButtonItem55, Me.ButtonItem56, Me.ButtonItem57, Me.ButtonItem58})
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel() With {.Name = "RibbonPanel4"}
        Me.RibbonPanel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.RibbonBar15, Me.RibbonBar14})
        Me.RibbonTabItem5 = New DevComponents.DotNetBar.RibbonTabItem() With {.Name = "RibbonTabItem5", .Text = "人材机报表", .Panel = Me.RibbonPanel4}
        Me.RibbonBar16 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar16", .Text = "窗格"}
        Me.RibbonBar16.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.CheckBoxItem3, Me.CheckBoxItem1, Me.CheckBoxItem2, Me.CheckBoxItem4, Me.ButtonItem59, Me.ButtonItem60})
        Me.RibbonBar17 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar17", .Text = "行颜色"}
        Me.RibbonBar17.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ColorPickerDropDown3, Me.ButtonItem61, Me.ButtonItem62})
        Me.RibbonBar18 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar18", .Text = "预留"}
        Me.RibbonBar18.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem63, Me.ButtonItem64, Me.ButtonItem65, Me.ButtonItem66, Me.ButtonItem67})
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel() With {.Name = "RibbonPanel5"}
        Me.RibbonPanel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.RibbonBar18, Me.RibbonBar17, Me.RibbonBar16})
        Me.RibbonTabItem6 = New DevComponents.DotNetBar.RibbonTabItem() With {.Name = "RibbonTabItem6", .Text = "视图", .Panel = Me.RibbonPanel5}
        Me.RibbonBar19 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar19", .Text = "AutoCAD"}
        Me.RibbonBar19.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem68, Me.ButtonItem69, Me.ButtonItem70, Me.ButtonItem71})
        Me.RibbonBar20 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar20", .Text = "模型库"}
        Me.RibbonBar20.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem72, Me.ButtonItem73, Me.ButtonItem74, Me.ButtonItem75, Me.ButtonItem76, Me.ButtonItem77, Me.ButtonItem78})
        Me.RibbonBar21 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar21", .Text = "文件"}
        Me.RibbonBar21.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem79, Me.ButtonItem80, Me.ButtonItem81, Me.ButtonItem82, Me.ButtonItem84, Me.ButtonItem85})
        Me.RibbonBar22 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar22", .Text = "参数"}
        Me.RibbonBar22.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem86, Me.ButtonItem87, Me.ButtonItem88, Me.ButtonItem89, Me.ButtonItem90, Me.ButtonItem91})
        Me.RibbonBar23 = New DevComponents.DotNetBar.RibbonBar() With {.Name = "RibbonBar23", .Text = "帮助"}
        Me.RibbonBar23.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem93})
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel() With {.Name = "RibbonPanel6"}
        Me.RibbonPanel6.Controls.AddRange(New System.Windows.Forms.Control() {Me.RibbonBar23, Me.RibbonBar22, Me.RibbonBar21, Me.RibbonBar20, Me.RibbonBar19})
        Me.RibbonTabItem9 = New DevComponents.DotNetBar.RibbonTabItem() With {.Name = "RibbonTabItem9", .Text = "工具", .Panel = Me.RibbonPanel6}
        Me.ribbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem() With {.Name = "LabelItem6"}
        Me.LabelItem7 = New DevComponents.DotNetBar.LabelItem() With {.Name = "LabelItem7"}
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.NavigationPane2 = New DevComponents.DotNetBar.NavigationPane()
        Me.ButtonItem94 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem94", .Text = "构件", .OptionGroup = "navBar"}
        Me.ButtonItem95 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem95", .Text = "人员", .OptionGroup = "navBar"}
        Me.ButtonItem96 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem96", .Text = "章节", .OptionGroup = "navBar"}
        Me.ButtonItem97 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem97", .Text = "订单", .OptionGroup = "navBar"}
        Me.ButtonItem98 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem98", .Text = "CAD", .OptionGroup = "navBar"}
        Me.ButtonItem99 = New DevComponents.DotNetBar.ButtonItem() With {.Name = "ButtonItem99", .Text = "CAD (2)", .OptionGroup = "navBar"}
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPanePanel2 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPanePanel3 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPanePanel4 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPanePanel11 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPanePanel13 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.TreeView3 = New System.Windows.Forms.TreeView()
        Me.TreeView4 = New System.Windows.Forms.TreeView()
        Me.TreeView5 = New System.Windows.Forms.TreeView()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.ExpandableSplitter2 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.ExpandableSplitter6 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem7", .Text = "[任务列表]"}
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem2", .Text = "块,文字,多段线,标注选项卡"}
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem3", .Text = "报表"}
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem4", .Text = "基本工程量"}
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem5", .Text = "模型选项卡"}
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem6", .Text = "资产处置"}
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem8", .Text = "一般"}
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem9", .Text = "CAD"}
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem1", .Text = "应用程序"}
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem10", .Text = "选择套索"}
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem11", .Text = "CNC 刀程表"}
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem12", .Text = "NC程式表 "}
        Me.TabItem13 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem13", .Text = "刀具管理订购表"}
        Me.TabItem14 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem14", .Text = "刀具组合表"}
        Me.TabItem15 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem15", .Text = "EPLAN"}
        Me.TabItem16 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem16", .Text = "LXCAT"}
        Me.TabItem17 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem17", .Text = "照明"}
        Me.TabItem18 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem18", .Text = "检验结果"}
        Me.TabItem19 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem19", .Text = "王工条款"}
        Me.TabItem20 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem20", .Text = "蓝图·结果"}
        Me.TabItem21 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem21", .Text = "高压电动机检测"}
        Me.TabItem22 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem22", .Text = "高压电动机试验"}
        Me.TabItem23 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem23", .Text = "仓库"}
        Me.TabItem24 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem24", .Text = "安郡"}
        Me.TabItem25 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem25", .Text = "标准厂房"}
        Me.TabItem26 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem26", .Text = "雅苑"}
        Me.TabItem27 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem27", .Text = "成品入库单明细"}
        Me.TabItem28 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem28", .Text = "成品出库单明细"}
        Me.TabItem29 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem29", .Text = "材料出库单明细"}
        Me.TabItem30 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem30", .Text = "非生产出库单明细"}
        Me.TabItem31 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem31", .Text = "人员请假"}
        Me.TabItem32 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem32", .Text = "人员调动"}
        Me.TabItem33 = New DevComponents.DotNetBar.TabItem(Me.components) With {.Name = "TabItem33", .Text = "工资发放"}
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX2 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX3 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX4 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX5 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX6 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX7 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX8 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX9 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX10 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX11 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX12 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX13 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX14 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX15 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX16 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX17 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX18 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX20 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.PanelEx15 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControl4 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControl11 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabItem54 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem54"}
        Me.SuperTabItem55 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem55"}
        Me.SuperTabItem56 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem56"}
        Me.SuperTabItem57 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem57"}
        Me.SuperTabItem58 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem58"}
        Me.SuperTabItem59 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem59"}
        Me.SuperTabItem60 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem60"}
        Me.SuperTabItem61 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem61"}
        Me.SuperTabItem62 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem62"}
        Me.SuperTabItem63 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem63"}
        Me.SuperTabItem64 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem64"}
        Me.SuperTabItem65 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem65"}
        Me.SuperTabItem66 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem66"}
        Me.SuperTabItem21 = New DevComponents.DotNetBar.SuperTabItem(Me.components) With {.Name = "SuperTabItem21"}
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel1"}
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel2"}
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel3"}
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel4"}
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel5"}
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel6"}
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel7"}
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel8"}
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel9"}
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel10"}
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel11"}
        Me.SuperTabControlPanel12 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel12"}
        Me.SuperTabControlPanel13 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel13"}
        Me.SuperTabControlPanel14 = New DevComponents.DotNetBar.SuperTabControlPanel() With {.Name = "SuperTabControlPanel14"}
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.ReportViewer58 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ListViewEx2 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox8 = New System.Windows.Forms.RichTextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.剪切ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.粘贴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.撤销ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.重做ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.全选ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全部剪切ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.打开文本ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存文本ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.清除图片ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.清除模板图片ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog4 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog5 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog6 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog8 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog10 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog5 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog6 = New System.Windows.Forms.SaveFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.AisbdDataSet = New ribbonpad.aisbdDataSet()
        Me.乙供木工BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.乙供瓦工BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.乙供普工BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.乙供油漆工BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.乙供其他工BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GclysTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.gclysTableAdapter() With {.ClearBeforeFill = True}
        Me.乙供电工TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供电工TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供木工TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供木工TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供瓦工TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供瓦工TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供普工TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供普工TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供油漆工TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供油漆工TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供其他工TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供其他工TableAdapter() With {.ClearBeforeFill = True}
        Me.GsxxTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.gsxxTableAdapter() With {.ClearBeforeFill = True}
        Me.GclysbjTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.gclysbjTableAdapter() With {.ClearBeforeFill = True}
        Me.QdxmhzTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.qdxmhzTableAdapter() With {.ClearBeforeFill = True}
        Me.QdxmmxTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.qdxmmxTableAdapter() With {.ClearBeforeFill = True}
        Me.QdbwmxTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.qdbwmxTableAdapter() With {.ClearBeforeFill = True}
        Me.QdbwhzTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.qdbwhzTableAdapter() With {.ClearBeforeFill = True}
        Me.JgzcTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.jgzcTableAdapter() With {.ClearBeforeFill = True}
        Me.JgrgTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.jgrgTableAdapter() With {.ClearBeforeFill = True}
        Me.QfbTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.qfbTableAdapter() With {.ClearBeforeFill = True}
        Me.BlTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.blTableAdapter() With {.ClearBeforeFill = True}
        Me.主材明细表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.主材明细表TableAdapter() With {.ClearBeforeFill = True}
        Me.GcxxTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.gcxxTableAdapter() With {.ClearBeforeFill = True}
        Me.JgjxTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.jgjxTableAdapter() With {.ClearBeforeFill = True}
        Me.JgfcTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.jgfcTableAdapter() With {.ClearBeforeFill = True}
        Me.JgzcgsbTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.jgzcgsbTableAdapter() With {.ClearBeforeFill = True}
        Me.YgzcgsbTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.ygzcgsbTableAdapter() With {.ClearBeforeFill = True}
        Me.JgfcgsbTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.jgfcgsbTableAdapter() With {.ClearBeforeFill = True}
        Me.YgfcgsbTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.ygfcgsbTableAdapter() With {.ClearBeforeFill = True}
        Me.FcjcTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.fcjcTableAdapter() With {.ClearBeforeFill = True}
        Me.JxjcTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.jxjcTableAdapter() With {.ClearBeforeFill = True}
        Me.ZcjcTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.zcjcTableAdapter() With {.ClearBeforeFill = True}
        Me.RgjcTableAdapter = New ribbonpad.aisbdDataSetTableAdapters.rgjcTableAdapter() With {.ClearBeforeFill = True}
        Me.乙供机械明细表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供机械明细表TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供机械汇总表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供机械汇总表TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供人工明细表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供人工明细表TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供辅材汇总表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供辅材汇总表TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供辅材明细表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供辅材明细表TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供主材汇总表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供主材汇总表TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供主材明细表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供主材明细表TableAdapter() With {.ClearBeforeFill = True}
        Me.乙供人工汇总表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.乙供人工汇总表TableAdapter() With {.ClearBeforeFill = True}
        Me.人工汇总表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.人工汇总表TableAdapter() With {.ClearBeforeFill = True}
        Me.机械汇总表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.机械汇总表TableAdapter() With {.ClearBeforeFill = True}
        Me.机械明细表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.机械明细表TableAdapter() With {.ClearBeforeFill = True}
        Me.辅材汇总表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.辅材汇总表TableAdapter() With {.ClearBeforeFill = True}
        Me.辅材明细表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.辅材明细表TableAdapter() With {.ClearBeforeFill = True}
        Me.主材汇总表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.主材汇总表TableAdapter() With {.ClearBeforeFill = True}
        Me.成本分析表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.成本分析表TableAdapter() With {.ClearBeforeFill = True}
        Me.人工明细表TableAdapter = New ribbonpad.aisbdDataSetTableAdapters.人工明细表TableAdapter() With {.ClearBeforeFill = True}
        CType(Me.AisbdDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乙供木工BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乙供瓦工BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乙供普工BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乙供油漆工BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.乙供其他工BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ribbonControl1
        '
        Me.ribbonControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RibbonPanel1, Me.RibbonPanel2, Me.RibbonPanel3, Me.RibbonPanel4, Me.RibbonPanel5, Me.RibbonPanel6})
        Me.ribbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RibbonTabItem1, Me.RibbonTabItem8, Me.RibbonTabItem4, Me.RibbonTabItem5, Me.RibbonTabItem6, Me.RibbonTabItem9})
        Me.ribbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ribbonControl1.Name = "ribbonControl1"
        Me.ribbonControl1.Size = New System.Drawing.Size(1360, 130)
        Me.RibbonTabItem1.Checked = True
        Me.CheckBoxItem1.Checked = True
        Me.CheckBoxItem2.Checked = True
        Me.CheckBoxItem3.Checked = True
        Me.CheckBoxItem4.Checked = True
        '
        'RibbonBar1: the open project's file (LabelItem6, empty while none is open) and the status (LabelItem7)
        '
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem6, Me.LabelItem7})
        Me.RibbonBar1.AutoSize = False
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(1360, 40)
        Me.LabelItem6.Text = ""
        Me.LabelItem7.Text = "已关闭"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel9, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Spring = True
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'NavigationPane2: the side trees, the order list and the two AutoCAD hosts, one page to a button
        '
        Me.NavigationPane2.Controls.AddRange(New System.Windows.Forms.Control() {Me.NavigationPanePanel1, Me.NavigationPanePanel2, Me.NavigationPanePanel3, Me.NavigationPanePanel4, Me.NavigationPanePanel11, Me.NavigationPanePanel13})
        Me.NavigationPane2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem94, Me.ButtonItem95, Me.ButtonItem96, Me.ButtonItem97, Me.ButtonItem98, Me.ButtonItem99})
        Me.NavigationPane2.CanCollapse = True
        Me.NavigationPane2.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavigationPane2.Name = "NavigationPane2"
        Me.NavigationPane2.NavigationBarHeight = 96
        Me.NavigationPane2.Size = New System.Drawing.Size(230, 600)
        Me.NavigationPane2.TitlePanel.Text = "导航"
        Me.ButtonItem94.Checked = True
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Me.ButtonItem94
        Me.NavigationPanePanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel2.Name = "NavigationPanePanel2"
        Me.NavigationPanePanel2.ParentItem = Me.ButtonItem95
        Me.NavigationPanePanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel3.Name = "NavigationPanePanel3"
        Me.NavigationPanePanel3.ParentItem = Me.ButtonItem96
        Me.NavigationPanePanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel4.Name = "NavigationPanePanel4"
        Me.NavigationPanePanel4.ParentItem = Me.ButtonItem97
        Me.NavigationPanePanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel11.Name = "NavigationPanePanel11"
        Me.NavigationPanePanel11.ParentItem = Me.ButtonItem98
        Me.NavigationPanePanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel13.Name = "NavigationPanePanel13"
        Me.NavigationPanePanel13.ParentItem = Me.ButtonItem99
        Me.NavigationPanePanel1.Controls.Add(Me.TreeView1)
        Me.NavigationPanePanel2.Controls.Add(Me.TreeView2)
        Me.NavigationPanePanel3.Controls.Add(Me.TreeView3)
        Me.NavigationPanePanel4.Controls.Add(Me.DataGridViewX1)
        '
        'TreeView1: the model, document and code tree, filled at run time
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.ImageList = Me.ImageList2
        Me.TreeView1.Name = "TreeView1"
        '
        'TreeView2: the franchise records and the two totals
        '
        Me.TreeView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.Nodes.AddRange(New System.Windows.Forms.TreeNode() {
            New System.Windows.Forms.TreeNode("基本信息"),
            New System.Windows.Forms.TreeNode("奖惩"),
            New System.Windows.Forms.TreeNode("应收总金额本月"),
            New System.Windows.Forms.TreeNode("实收总金额"),
            New System.Windows.Forms.TreeNode("资产处置"),
            New System.Windows.Forms.TreeNode("人员调动")})
        '
        'TreeView3: the investment chapters; the third root holds the three lists that are filled on selection
        '
        Me.TreeView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView3.Name = "TreeView3"
        Me.TreeView3.Nodes.AddRange(New System.Windows.Forms.TreeNode() {
            New System.Windows.Forms.TreeNode("Gabungan", New System.Windows.Forms.TreeNode() {
                New System.Windows.Forms.TreeNode("Progress Pencapaian Investasi"),
                New System.Windows.Forms.TreeNode("Realisasi Target Investasi"),
                New System.Windows.Forms.TreeNode("Realisasi Investasi"),
                New System.Windows.Forms.TreeNode("Fasilitas Teknologi"),
                New System.Windows.Forms.TreeNode("Harga Pasar"),
                New System.Windows.Forms.TreeNode("Harga Satuan Terjadi")}),
            New System.Windows.Forms.TreeNode("Perizinan Terbit", New System.Windows.Forms.TreeNode() {
                New System.Windows.Forms.TreeNode("Izin Terbit"),
                New System.Windows.Forms.TreeNode("Izin Cadangan")}),
            New System.Windows.Forms.TreeNode("Grafik Investasi PMDN PMA", New System.Windows.Forms.TreeNode() {
                New System.Windows.Forms.TreeNode("Target Capaian Investasi"),
                New System.Windows.Forms.TreeNode("Investasi per Jenis Usaha (Sektor)"),
                New System.Windows.Forms.TreeNode("Investasi per Wilayah")})})
        '
        'TreeView4: the report tree, three groups of reports in the order the ribbon's shortcuts count them
        '
        Me.TreeView4.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeView4.HideSelection = False
        Me.TreeView4.Name = "TreeView4"
        Me.TreeView4.Size = New System.Drawing.Size(260, 400)
        Me.TreeView4.Nodes.AddRange(New System.Windows.Forms.TreeNode() {
            New System.Windows.Forms.TreeNode("预算报表", New System.Windows.Forms.TreeNode() {
                New System.Windows.Forms.TreeNode("量单"),
                New System.Windows.Forms.TreeNode("单体预算"),
                New System.Windows.Forms.TreeNode("单体预算 （2）"),
                New System.Windows.Forms.TreeNode("单体预算 （3）"),
                New System.Windows.Forms.TreeNode("单体预算表"),
                New System.Windows.Forms.TreeNode("表5"),
                New System.Windows.Forms.TreeNode("表6-6"),
                New System.Windows.Forms.TreeNode("表6-6（2）"),
                New System.Windows.Forms.TreeNode("表7 清单报价汇总单"),
                New System.Windows.Forms.TreeNode("表7-1 清单报价单"),
                New System.Windows.Forms.TreeNode("汇总表"),
                New System.Windows.Forms.TreeNode("清单报价单"),
                New System.Windows.Forms.TreeNode("rgjc"),
                New System.Windows.Forms.TreeNode("zcjc"),
                New System.Windows.Forms.TreeNode("fcjc"),
                New System.Windows.Forms.TreeNode("jxjc"),
                New System.Windows.Forms.TreeNode("jgrg"),
                New System.Windows.Forms.TreeNode("jgzc"),
                New System.Windows.Forms.TreeNode("jgfc"),
                New System.Windows.Forms.TreeNode("jgjx"),
                New System.Windows.Forms.TreeNode("清单报价书封面"),
                New System.Windows.Forms.TreeNode("jgzcgsb"),
                New System.Windows.Forms.TreeNode("jgzcgsb2"),
                New System.Windows.Forms.TreeNode("jgfcgsb"),
                New System.Windows.Forms.TreeNode("jgfcgsb2"),
                New System.Windows.Forms.TreeNode("ygzcgsb"),
                New System.Windows.Forms.TreeNode("ygzcgsb2"),
                New System.Windows.Forms.TreeNode("ygfcgsb"),
                New System.Windows.Forms.TreeNode("ygfcgsb2"),
                New System.Windows.Forms.TreeNode("ygzcgsb3"),
                New System.Windows.Forms.TreeNode("ygzcgsb4"),
                New System.Windows.Forms.TreeNode("ygfcgsb3"),
                New System.Windows.Forms.TreeNode("ygfcgsb4"),
                New System.Windows.Forms.TreeNode("清单内容包含的工作内容")}),
            New System.Windows.Forms.TreeNode("乙供报表", New System.Windows.Forms.TreeNode() {
                New System.Windows.Forms.TreeNode("表1-5 乙供人工工资价格表"),
                New System.Windows.Forms.TreeNode("乙供人工汇总表"),
                New System.Windows.Forms.TreeNode("1-5表"),
                New System.Windows.Forms.TreeNode("1-5表汇总表"),
                New System.Windows.Forms.TreeNode("表1-2表"),
                New System.Windows.Forms.TreeNode("表1-2汇总表"),
                New System.Windows.Forms.TreeNode("1-3表"),
                New System.Windows.Forms.TreeNode("1-3表汇总表")}),
            New System.Windows.Forms.TreeNode("人材机报表", New System.Windows.Forms.TreeNode() {
                New System.Windows.Forms.TreeNode("1-5表人工明细表"),
                New System.Windows.Forms.TreeNode("1-5表人工汇总表"),
                New System.Windows.Forms.TreeNode("1-4表主材明细表"),
                New System.Windows.Forms.TreeNode("1-4表汇总表"),
                New System.Windows.Forms.TreeNode("1-2表明细表"),
                New System.Windows.Forms.TreeNode("1-2表汇总表"),
                New System.Windows.Forms.TreeNode("1-3表机械明细表"),
                New System.Windows.Forms.TreeNode("1-3表机械汇总表"),
                New System.Windows.Forms.TreeNode("工种数量单价工资"),
                New System.Windows.Forms.TreeNode("乙供木工 工种数量单价工资"),
                New System.Windows.Forms.TreeNode("乙供瓦工 工种数量单价工资"),
                New System.Windows.Forms.TreeNode("乙供普工 工种数量单价工资"),
                New System.Windows.Forms.TreeNode("乙供油漆工 工种数量单价工资"),
                New System.Windows.Forms.TreeNode("乙供其他工 工种数量单价工资"),
                New System.Windows.Forms.TreeNode("qdbwmx"),
                New System.Windows.Forms.TreeNode("成本分析表")})})
        '
        'TreeView5: the outline of the four sheet categories
        '
        Me.TreeView5.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeView5.Name = "TreeView5"
        Me.TreeView5.Size = New System.Drawing.Size(200, 400)
        Me.TreeView5.Nodes.AddRange(New System.Windows.Forms.TreeNode() {
            New System.Windows.Forms.TreeNode("工程分类", New System.Windows.Forms.TreeNode() {
                New System.Windows.Forms.TreeNode("管道"),
                New System.Windows.Forms.TreeNode("机械风管"),
                New System.Windows.Forms.TreeNode("钢结构和设备"),
                New System.Windows.Forms.TreeNode("铝箔阀门")})})
        '
        'ImageList2 (blank placeholder images)
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.Images.AddRange(New System.Drawing.Image() {New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16), New System.Drawing.Bitmap(16, 16)})
        '
        'ExpandableSplitter1 (the navigation pane), ExpandableSplitter2 (the row details), ExpandableSplitter6 (the component panel)
        '
        Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExpandableSplitter1.ExpandableControl = Me.NavigationPane2
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExpandableSplitter2.ExpandableControl = Me.SuperTabControl1
        Me.ExpandableSplitter2.Name = "ExpandableSplitter2"
        Me.ExpandableSplitter6.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitter6.ExpandableControl = Me.PanelEx1
        Me.ExpandableSplitter6.Name = "ExpandableSplitter6"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControlPanel1, Me.TabControlPanel2, Me.TabControlPanel3, Me.TabControlPanel4, Me.TabControlPanel5, Me.TabControlPanel6, Me.TabControlPanel7, Me.TabControlPanel8, Me.TabControlPanel9})
        Me.TabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabItem7, Me.TabItem2, Me.TabItem3, Me.TabItem4, Me.TabItem5, Me.TabItem6, Me.TabItem8, Me.TabItem9, Me.TabItem1, Me.TabItem10, Me.TabItem11, Me.TabItem12, Me.TabItem13, Me.TabItem14, Me.TabItem15, Me.TabItem16, Me.TabItem17, Me.TabItem18, Me.TabItem19, Me.TabItem20, Me.TabItem21, Me.TabItem22, Me.TabItem23, Me.TabItem24, Me.TabItem25, Me.TabItem26, Me.TabItem27, Me.TabItem28, Me.TabItem29, Me.TabItem30, Me.TabItem31, Me.TabItem32, Me.TabItem33})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabIndex = 0
        'The tabs after TabItem1 are the pages whose captions the code compares with; they hold no controls.
        Me.TabItem7.AttachedControl = Me.TabControlPanel1
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.TabItem = Me.TabItem7
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.TabItem = Me.TabItem2
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.TabItem = Me.TabItem3
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.TabItem = Me.TabItem4
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.TabItem = Me.TabItem5
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.TabItem = Me.TabItem6
        Me.TabItem8.AttachedControl = Me.TabControlPanel7
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.TabItem = Me.TabItem8
        Me.TabItem9.AttachedControl = Me.TabControlPanel8
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.TabItem = Me.TabItem9
        Me.TabItem1.AttachedControl = Me.TabControlPanel9
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.TabItem = Me.TabItem1
        '
        'TabControlPanel1 ([任务列表]): the project grid, the row's details below it, the component panel at the right, the project's header above
        '
        Me.TabControlPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGridViewX2, Me.ExpandableSplitter2, Me.SuperTabControl1, Me.ExpandableSplitter6, Me.PanelEx1, Me.PanelEx15})
        Me.DataGridViewX2.AllowUserToAddRows = False
        Me.DataGridViewX2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX2.Name = "DataGridViewX2"
        Me.PanelEx15.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.TextBox20, Me.TextBox2, Me.TextBox3, Me.TextBox13, Me.TextBox14, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox12, Me.TextBox15, Me.PictureBox3})
        Me.PanelEx15.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx15.Name = "PanelEx15"
        Me.PanelEx15.Size = New System.Drawing.Size(900, 100)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Text = "工程名称"
        Me.TextBox20.Location = New System.Drawing.Point(70, 4)
        Me.TextBox20.Size = New System.Drawing.Size(330, 21)
        Me.TextBox2.Location = New System.Drawing.Point(8, 38)
        Me.TextBox3.Location = New System.Drawing.Point(178, 38)
        Me.TextBox13.Location = New System.Drawing.Point(348, 38)
        Me.TextBox14.Location = New System.Drawing.Point(518, 38)
        Me.TextBox4.Location = New System.Drawing.Point(688, 38)
        Me.TextBox5.Location = New System.Drawing.Point(8, 68)
        Me.TextBox6.Location = New System.Drawing.Point(178, 68)
        Me.TextBox7.Location = New System.Drawing.Point(348, 68)
        Me.TextBox12.Location = New System.Drawing.Point(518, 68)
        Me.TextBox15.Location = New System.Drawing.Point(688, 68)
        Me.TextBox2.Size = New System.Drawing.Size(160, 21)
        Me.TextBox3.Size = Me.TextBox2.Size
        Me.TextBox13.Size = Me.TextBox2.Size
        Me.TextBox14.Size = Me.TextBox2.Size
        Me.TextBox4.Size = Me.TextBox2.Size
        Me.TextBox5.Size = Me.TextBox2.Size
        Me.TextBox6.Size = Me.TextBox2.Size
        Me.TextBox7.Size = Me.TextBox2.Size
        Me.TextBox12.Size = Me.TextBox2.Size
        Me.TextBox15.Size = Me.TextBox2.Size
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.ContextMenuStrip = Me.ContextMenuStrip2
        Me.PictureBox3.Location = New System.Drawing.Point(860, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 90)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PanelEx1.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGridViewX4, Me.DataGridViewX5, Me.NumericUpDown6, Me.PictureBox2, Me.Label7})
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(320, 400)
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(320, 20)
        Me.Label7.Text = "图号"
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(320, 120)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NumericUpDown6.Dock = System.Windows.Forms.DockStyle.Top
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DataGridViewX4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX4.Name = "DataGridViewX4"
        Me.DataGridViewX5.AllowUserToAddRows = False
        Me.DataGridViewX5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridViewX5.Name = "DataGridViewX5"
        Me.DataGridViewX5.Size = New System.Drawing.Size(320, 150)
        '
        'SuperTabControl1: the clicked row's material breakdown, its texts and a preview
        '
        Me.SuperTabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.SuperTabControlPanel1, Me.SuperTabControlPanel2, Me.SuperTabControlPanel3, Me.SuperTabControlPanel4, Me.SuperTabControlPanel5})
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem55, Me.SuperTabItem57, Me.SuperTabItem56, Me.SuperTabItem58, Me.SuperTabItem54})
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.Size = New System.Drawing.Size(900, 180)
        Me.SuperTabItem55.Text = "材料分析"
        Me.SuperTabItem57.Text = "说明"
        Me.SuperTabItem57.ImageIndex = 5
        Me.SuperTabItem56.Text = "附加说明"
        Me.SuperTabItem56.ImageIndex = 4
        Me.SuperTabItem58.Text = "附注"
        Me.SuperTabItem54.Text = "预览"
        Me.SuperTabItem55.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem55
        Me.SuperTabItem57.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem57
        Me.SuperTabItem56.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem56
        Me.SuperTabItem58.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem58
        Me.SuperTabItem54.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem54
        Me.SuperTabControlPanel1.Controls.Add(Me.DataGridViewX3)
        Me.SuperTabControlPanel2.Controls.Add(Me.RichTextBox5)
        Me.SuperTabControlPanel3.Controls.Add(Me.RichTextBox6)
        Me.SuperTabControlPanel4.Controls.Add(Me.RichTextBox8)
        Me.SuperTabControlPanel5.Controls.Add(Me.ReportViewer1)
        Me.DataGridViewX3.AllowUserToAddRows = False
        Me.DataGridViewX3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX3.Name = "DataGridViewX3"
        Me.RichTextBox5.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox8.Name = "RichTextBox8"
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Name = "ReportViewer1"
        '
        'TabControlPanel2 (块,文字,多段线,标注选项卡): the category grid (DataGridViewX6, or DataGridViewX17 in its place), its sheets below, the outline at the left
        '
        Me.TabControlPanel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGridViewX6, Me.DataGridViewX17, Me.SuperTabControl11, Me.TreeView5})
        Me.DataGridViewX6.AllowUserToAddRows = False
        Me.DataGridViewX6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX6.Name = "DataGridViewX6"
        Me.DataGridViewX17.AllowUserToAddRows = False
        Me.DataGridViewX17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX17.Name = "DataGridViewX17"
        Me.DataGridViewX17.Visible = False
        Me.SuperTabControl11.Controls.AddRange(New System.Windows.Forms.Control() {Me.SuperTabControlPanel6, Me.SuperTabControlPanel7, Me.SuperTabControlPanel8, Me.SuperTabControlPanel9, Me.SuperTabControlPanel10, Me.SuperTabControlPanel11, Me.SuperTabControlPanel12, Me.SuperTabControlPanel13})
        Me.SuperTabControl11.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem59, Me.SuperTabItem60, Me.SuperTabItem61, Me.SuperTabItem62, Me.SuperTabItem63, Me.SuperTabItem64, Me.SuperTabItem65, Me.SuperTabItem66})
        Me.SuperTabControl11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SuperTabControl11.Name = "SuperTabControl11"
        Me.SuperTabControl11.Size = New System.Drawing.Size(900, 250)
        Me.SuperTabItem59.AttachedControl = Me.SuperTabControlPanel6
        Me.SuperTabItem59.Text = "管道工程量"
        Me.SuperTabControlPanel6.Controls.Add(Me.DataGridViewX7)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.TabItem = Me.SuperTabItem59
        Me.DataGridViewX7.AllowUserToAddRows = False
        Me.DataGridViewX7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX7.Name = "DataGridViewX7"
        Me.SuperTabItem60.AttachedControl = Me.SuperTabControlPanel7
        Me.SuperTabItem60.Text = "机械风管工程量"
        Me.SuperTabControlPanel7.Controls.Add(Me.DataGridViewX8)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.TabItem = Me.SuperTabItem60
        Me.DataGridViewX8.AllowUserToAddRows = False
        Me.DataGridViewX8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX8.Name = "DataGridViewX8"
        Me.SuperTabItem61.AttachedControl = Me.SuperTabControlPanel8
        Me.SuperTabItem61.Text = "钢结构和设备工程量"
        Me.SuperTabControlPanel8.Controls.Add(Me.DataGridViewX9)
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.TabItem = Me.SuperTabItem61
        Me.DataGridViewX9.AllowUserToAddRows = False
        Me.DataGridViewX9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX9.Name = "DataGridViewX9"
        Me.SuperTabItem62.AttachedControl = Me.SuperTabControlPanel9
        Me.SuperTabItem62.Text = "铝箔阀门工程量"
        Me.SuperTabControlPanel9.Controls.Add(Me.DataGridViewX10)
        Me.SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel9.TabItem = Me.SuperTabItem62
        Me.DataGridViewX10.AllowUserToAddRows = False
        Me.DataGridViewX10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX10.Name = "DataGridViewX10"
        Me.SuperTabItem63.AttachedControl = Me.SuperTabControlPanel10
        Me.SuperTabItem63.Text = "管道属性"
        Me.SuperTabControlPanel10.Controls.Add(Me.DataGridViewX11)
        Me.SuperTabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel10.TabItem = Me.SuperTabItem63
        Me.DataGridViewX11.AllowUserToAddRows = False
        Me.DataGridViewX11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX11.Name = "DataGridViewX11"
        Me.SuperTabItem64.AttachedControl = Me.SuperTabControlPanel11
        Me.SuperTabItem64.Text = "机械风管属性"
        Me.SuperTabControlPanel11.Controls.Add(Me.DataGridViewX12)
        Me.SuperTabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel11.TabItem = Me.SuperTabItem64
        Me.DataGridViewX12.AllowUserToAddRows = False
        Me.DataGridViewX12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX12.Name = "DataGridViewX12"
        Me.SuperTabItem65.AttachedControl = Me.SuperTabControlPanel12
        Me.SuperTabItem65.Text = "钢结构和设备属性"
        Me.SuperTabControlPanel12.Controls.Add(Me.DataGridViewX13)
        Me.SuperTabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel12.TabItem = Me.SuperTabItem65
        Me.DataGridViewX13.AllowUserToAddRows = False
        Me.DataGridViewX13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX13.Name = "DataGridViewX13"
        Me.SuperTabItem66.AttachedControl = Me.SuperTabControlPanel13
        Me.SuperTabItem66.Text = "铝箔阀门属性"
        Me.SuperTabControlPanel13.Controls.Add(Me.DataGridViewX14)
        Me.SuperTabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel13.TabItem = Me.SuperTabItem66
        Me.DataGridViewX14.AllowUserToAddRows = False
        Me.DataGridViewX14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX14.Name = "DataGridViewX14"
        '
        'TabControlPanel3 (报表): the report tree and the report viewer
        '
        Me.TabControlPanel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.ReportViewer58, Me.TreeView4})
        Me.ReportViewer58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer58.Name = "ReportViewer58"
        '
        'TabControlPanel4 (基本工程量): the parameter files and the formula sheet
        '
        Me.TabControlPanel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGridViewX16, Me.DataGridViewX18})
        Me.DataGridViewX16.AllowUserToAddRows = False
        Me.DataGridViewX16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX16.Name = "DataGridViewX16"
        Me.DataGridViewX18.AllowUserToAddRows = False
        Me.DataGridViewX18.Dock = System.Windows.Forms.DockStyle.Left
        Me.DataGridViewX18.Name = "DataGridViewX18"
        Me.DataGridViewX18.Size = New System.Drawing.Size(240, 400)
        '
        'TabControlPanel5 (模型选项卡): the models and a category's model list
        '
        Me.TabControlPanel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGridViewX15, Me.ComboBox12, Me.ListViewEx2})
        Me.DataGridViewX15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX15.Name = "DataGridViewX15"
        Me.ComboBox12.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBox12.Items.AddRange(New Object() {"View All"})
        Me.ComboBox12.Name = "ComboBox12"
        Me.ListViewEx2.Columns.Add("模型", 200)
        Me.ListViewEx2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListViewEx2.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {New System.Windows.Forms.ListViewGroup("当前模型"), New System.Windows.Forms.ListViewGroup("模型库")})
        Me.ListViewEx2.Items.AddRange(New System.Windows.Forms.ListViewItem() {New System.Windows.Forms.ListViewItem("M001", Me.ListViewEx2.Groups(1)), New System.Windows.Forms.ListViewItem("M002", Me.ListViewEx2.Groups(1)), New System.Windows.Forms.ListViewItem("M003", Me.ListViewEx2.Groups(1))})
        Me.ListViewEx2.Name = "ListViewEx2"
        Me.ListViewEx2.Size = New System.Drawing.Size(260, 400)
        Me.ListViewEx2.View = System.Windows.Forms.View.Details
        '
        'TabControlPanel6 (资产处置): the franchisee and the franchise records
        '
        Me.TabControlPanel6.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGridViewX20, Me.TextBox1, Me.Label2})
        Me.DataGridViewX20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX20.Name = "DataGridViewX20"
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox1.Name = "TextBox1"
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Size = New System.Drawing.Size(200, 18)
        Me.Label2.Text = "加盟商"
        '
        'TabControlPanel7 (一般): the text style, the variables (Panel8) and the formulas (Panel9)
        '
        Me.TabControlPanel7.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.TextBox38, Me.Label4, Me.TextBox39, Me.Label5, Me.TextBox40, Me.Label6, Me.ComboBox14, Me.Label8, Me.ComboBox13, Me.Label9, Me.ComboBox4, Me.Label10, Me.ComboBox3, Me.Label11, Me.ComboBox15, Me.Label12, Me.DateTimePicker1, Me.Label13, Me.RichTextBox7, Me.Panel8, Me.Panel9})
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 13)
        Me.Label3.Text = "编号"
        Me.TextBox38.Location = New System.Drawing.Point(60, 10)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(230, 13)
        Me.Label4.Text = "名称"
        Me.TextBox39.Location = New System.Drawing.Point(280, 10)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(450, 13)
        Me.Label5.Text = "描述"
        Me.TextBox40.Location = New System.Drawing.Point(500, 10)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 43)
        Me.Label6.Text = "字体"
        Me.ComboBox14.Location = New System.Drawing.Point(60, 40)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(230, 43)
        Me.Label8.Text = "尺寸"
        Me.ComboBox13.Location = New System.Drawing.Point(280, 40)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(450, 43)
        Me.Label9.Text = "粗体"
        Me.ComboBox4.Location = New System.Drawing.Point(500, 40)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 73)
        Me.Label10.Text = "斜体"
        Me.ComboBox3.Location = New System.Drawing.Point(60, 70)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(230, 73)
        Me.Label11.Text = "透明度"
        Me.ComboBox15.Location = New System.Drawing.Point(280, 70)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(450, 73)
        Me.Label12.Text = "日期"
        Me.DateTimePicker1.Location = New System.Drawing.Point(500, 70)
        Me.DateTimePicker1.Size = New System.Drawing.Size(150, 21)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 103)
        Me.Label13.Text = "备注"
        Me.RichTextBox7.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox7.Location = New System.Drawing.Point(60, 100)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.Size = New System.Drawing.Size(590, 60)
        Me.TextBox38.Size = New System.Drawing.Size(150, 21)
        Me.TextBox39.Size = Me.TextBox38.Size
        Me.TextBox40.Size = Me.TextBox38.Size
        Me.ComboBox14.Size = Me.TextBox38.Size
        Me.ComboBox13.Size = Me.TextBox38.Size
        Me.ComboBox4.Size = Me.TextBox38.Size
        Me.ComboBox3.Size = Me.TextBox38.Size
        Me.ComboBox15.Size = Me.TextBox38.Size
        Me.Panel8.AutoScroll = True
        Me.Panel8.Location = New System.Drawing.Point(8, 170)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(800, 170)
        Me.Panel9.AutoScroll = True
        Me.Panel9.Location = New System.Drawing.Point(8, 345)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(800, 250)
        '
        'TabControlPanel8 (CAD): the embedded helper forms
        '
        Me.TabControlPanel8.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel4, Me.Panel2, Me.Panel1})
        Me.Panel1.AutoScroll = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 400)
        Me.Panel2.AutoScroll = True
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(420, 400)
        Me.Panel4.AutoScroll = True
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Name = "Panel4"
        '
        'TabControlPanel9 (应用程序): the Apps list
        '
        Me.TabControlPanel9.Controls.Add(Me.SuperTabControl4)
        Me.SuperTabControl4.Controls.Add(Me.SuperTabControlPanel14)
        Me.SuperTabControl4.Tabs.Add(Me.SuperTabItem21)
        Me.SuperTabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl4.Name = "SuperTabControl4"
        Me.SuperTabItem21.AttachedControl = Me.SuperTabControlPanel14
        Me.SuperTabItem21.Text = "应用程序"
        Me.SuperTabControlPanel14.Controls.Add(Me.ListViewEx1)
        Me.SuperTabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel14.TabItem = Me.SuperTabItem21
        Me.ListViewEx1.Columns.Add("名称", 240)
        Me.ListViewEx1.Columns.Add("修改时间", 160)
        Me.ListViewEx1.Columns.Add("大小", 100)
        Me.ListViewEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'The grids' columns (DataGridViewX2 shows the columns of the gclys table it is bound to, in their order)
        '
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "订单名称"}})
        Me.DataGridViewX2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号", .DataPropertyName = "序号", .Name = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编号", .DataPropertyName = "编号", .Name = "编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称", .DataPropertyName = "名称", .Name = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数", .DataPropertyName = "系数", .Name = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式", .DataPropertyName = "计算式", .Name = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量", .DataPropertyName = "数量", .Name = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价", .DataPropertyName = "单价", .Name = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "合价", .DataPropertyName = "合价", .Name = "合价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "封装", .DataPropertyName = "封装", .Name = "封装"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "包号", .DataPropertyName = "包号", .Name = "包号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "附注", .DataPropertyName = "附注", .Name = "附注"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "标记", .DataPropertyName = "标记", .Name = "标记"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID", .DataPropertyName = "GUID", .Name = "GUID"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "说明", .DataPropertyName = "说明", .Name = "说明"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位", .DataPropertyName = "单位", .Name = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "状态", .DataPropertyName = "状态", .Name = "状态"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "描述", .DataPropertyName = "描述", .Name = "描述"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数控量", .DataPropertyName = "数控量", .Name = "数控量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "规格", .DataPropertyName = "规格", .Name = "规格"}})
        Me.DataGridViewX3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "项目"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "说明"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "用量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "原数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "合计"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "备注"}})
        Me.DataGridViewX4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewCheckBoxColumn() With {.HeaderText = "选择"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "价格名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "项目名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"}})
        Me.DataGridViewX5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "代号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "变量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数值"}})
        Me.DataGridViewX6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewCheckBoxColumn() With {.HeaderText = "工程量"},
            New System.Windows.Forms.DataGridViewCheckBoxColumn() With {.HeaderText = "属性"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "规格"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "型号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "材质"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "品牌"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "折算量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "合价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "扩展1"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "扩展2"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "损耗率"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "扩展4"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "分类"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "上级名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "工程类别"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计量单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "上级编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "代码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "代码名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "工程大类"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "工程小类"}})
        Me.DataGridViewX7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "描述"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "结果"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"}})
        Me.DataGridViewX8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "描述"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "结果"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"}})
        Me.DataGridViewX9.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "描述"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "结果"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"}})
        Me.DataGridViewX10.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "描述"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "结果"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"}})
        Me.DataGridViewX11.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "描述"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "结果"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"}})
        Me.DataGridViewX12.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "描述"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "结果"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"}})
        Me.DataGridViewX13.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "描述"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "结果"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"}})
        Me.DataGridViewX14.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "描述"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计算式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "结果"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"}})
        Me.DataGridViewX15.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "模型"}})
        Me.DataGridViewX16.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "公式"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "结果"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "备注"}})
        Me.DataGridViewX17.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编码"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "工程量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "属性"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "规格"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "型号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "材质"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "品牌"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "数量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "系数"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "折算量"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "单价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "合价"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "扩展1"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "扩展2"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "损耗率"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "扩展4"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "清单名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "分类"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "GUID"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "上级名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "工程类别"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "计量单位"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "上级编码"}})
        Me.DataGridViewX18.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewCheckBoxColumn() With {.HeaderText = "选择"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "文件"}})
        Me.DataGridViewX20.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "标记"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "编号"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "内容"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "名称"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "值1"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "值2"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "值3"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "值4"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "值5"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "值6"},
            New System.Windows.Forms.DataGridViewTextBoxColumn() With {.HeaderText = "序号"}})
        Me.DataGridViewX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX1.Name = "DataGridViewX1"
        '
        'ContextMenuStrip1: the text menu of RichTextBox5 and RichTextBox7
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.剪切ToolStripMenuItem, Me.复制ToolStripMenuItem, Me.粘贴ToolStripMenuItem, Me.撤销ToolStripMenuItem, Me.重做ToolStripMenuItem, Me.ToolStripSeparator1, Me.全选ToolStripMenuItem, Me.全部剪切ToolStripMenuItem, Me.ToolStripSeparator2, Me.打开文本ToolStripMenuItem, Me.保存文本ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.剪切ToolStripMenuItem.Text = "剪切"
        Me.复制ToolStripMenuItem.Text = "复制"
        Me.粘贴ToolStripMenuItem.Text = "粘贴"
        Me.撤销ToolStripMenuItem.Text = "撤销"
        Me.重做ToolStripMenuItem.Text = "重做"
        Me.全选ToolStripMenuItem.Text = "全选"
        Me.全部剪切ToolStripMenuItem.Text = "全部剪切"
        Me.打开文本ToolStripMenuItem.Text = "打开文本..."
        Me.保存文本ToolStripMenuItem.Text = "保存文本..."
        '
        'ContextMenuStrip2: the menu of the project picture (PictureBox3)
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.清除图片ToolStripMenuItem, Me.清除模板图片ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.清除图片ToolStripMenuItem.Text = "清除图片"
        Me.清除模板图片ToolStripMenuItem.Text = "清除模板图片"
        '
        'The file dialogs (their titles and folders are set where they are shown)
        '
        Me.OpenFileDialog1.Filter = "工程文件(*.mdb;*.accdb)|*.mdb;*.accdb|所有文件(*.*)|*.*"
        Me.OpenFileDialog1.Title = "打开工程"
        Me.OpenFileDialog10.Filter = Me.OpenFileDialog1.Filter
        Me.OpenFileDialog10.Title = "打开工程文件"
        '
        'Timer1: advances the wait form's progress
        '
        Me.Timer1.Interval = 500
        Me.Timer1.Enabled = True
        '
        'AisbdDataSet, the 乙供 trades' binding sources and the report tables' adapters
        '
        Me.AisbdDataSet.DataSetName = "aisbdDataSet"
        Me.乙供木工BindingSource.DataMember = "乙供木工"
        Me.乙供木工BindingSource.DataSource = Me.AisbdDataSet
        Me.乙供瓦工BindingSource.DataMember = "乙供瓦工"
        Me.乙供瓦工BindingSource.DataSource = Me.AisbdDataSet
        Me.乙供普工BindingSource.DataMember = "乙供普工"
        Me.乙供普工BindingSource.DataSource = Me.AisbdDataSet
        Me.乙供油漆工BindingSource.DataMember = "乙供油漆工"
        Me.乙供油漆工BindingSource.DataSource = Me.AisbdDataSet
        Me.乙供其他工BindingSource.DataMember = "乙供其他工"
        Me.乙供其他工BindingSource.DataSource = Me.AisbdDataSet
        '
        'A tick in DataGridViewX6 is committed before HandleGridCellClick reads it (the handlers run in this order)
        '
        AddHandler Me.DataGridViewX6.CellContentClick, AddressOf Me.CommitCheckBoxEdit
        AddHandler Me.DataGridViewX6.CellContentClick, AddressOf Me.HandleGridCellClick
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(1360, 820)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ExpandableSplitter1)
        Me.Controls.Add(Me.NavigationPane2)
        Me.Controls.Add(Me.RibbonBar1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ribbonControl1)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ribbonpad"
        CType(Me.AisbdDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乙供木工BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乙供瓦工BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乙供普工BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乙供油漆工BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.乙供其他工BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonTabItem1 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar5 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar6 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem14 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar7 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem20 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem21 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem22 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem24 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem25 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem26 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar8 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar9 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem27 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem28 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem29 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem30 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar10 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem31 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem32 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem33 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem34 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem35 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar11 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem36 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem37 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem38 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem39 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem40 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItem4 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar12 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem41 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem42 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem43 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem44 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar13 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem45 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItem5 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar14 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem46 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem47 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem48 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem49 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar15 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem51 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem52 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem53 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem54 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem55 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem56 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem57 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem58 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItem6 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar16 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents CheckBoxItem3 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem1 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem2 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ButtonItem59 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem60 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar17 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem61 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem62 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar18 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem63 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem64 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem65 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem66 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem67 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItem9 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel6 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar19 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem68 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem69 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem70 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem71 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar20 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem72 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem73 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem74 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem75 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem76 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem77 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem78 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar21 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem79 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem80 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem81 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem82 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem84 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem85 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar22 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem86 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem87 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem88 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem89 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem90 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem91 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar23 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem93 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem94 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem95 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem96 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem97 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem98 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem99 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavigationPanePanel1 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents NavigationPanePanel2 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents NavigationPanePanel3 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents NavigationPanePanel4 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents NavigationPanePanel13 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem12 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem13 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem14 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem15 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem16 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem17 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem18 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem19 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem20 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem21 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem22 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem23 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem24 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem25 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem26 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem27 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem28 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem29 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem30 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem31 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem32 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem33 As DevComponents.DotNetBar.TabItem
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabItem54 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem55 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem58 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem59 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem60 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem61 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem62 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem63 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem64 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem65 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem66 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel5 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel6 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel7 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel8 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel9 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel10 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel11 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel12 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel13 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel14 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents GsxxTableAdapter As ribbonpad.aisbdDataSetTableAdapters.gsxxTableAdapter
    Friend WithEvents GclysbjTableAdapter As ribbonpad.aisbdDataSetTableAdapters.gclysbjTableAdapter
    Friend WithEvents QdxmhzTableAdapter As ribbonpad.aisbdDataSetTableAdapters.qdxmhzTableAdapter
    Friend WithEvents QdxmmxTableAdapter As ribbonpad.aisbdDataSetTableAdapters.qdxmmxTableAdapter
    Friend WithEvents QdbwmxTableAdapter As ribbonpad.aisbdDataSetTableAdapters.qdbwmxTableAdapter
    Friend WithEvents QdbwhzTableAdapter As ribbonpad.aisbdDataSetTableAdapters.qdbwhzTableAdapter
    Friend WithEvents JgzcTableAdapter As ribbonpad.aisbdDataSetTableAdapters.jgzcTableAdapter
    Friend WithEvents JgrgTableAdapter As ribbonpad.aisbdDataSetTableAdapters.jgrgTableAdapter
    Friend WithEvents QfbTableAdapter As ribbonpad.aisbdDataSetTableAdapters.qfbTableAdapter
    Friend WithEvents BlTableAdapter As ribbonpad.aisbdDataSetTableAdapters.blTableAdapter
    Friend WithEvents 主材明细表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.主材明细表TableAdapter
    Friend WithEvents GcxxTableAdapter As ribbonpad.aisbdDataSetTableAdapters.gcxxTableAdapter
    Friend WithEvents JgjxTableAdapter As ribbonpad.aisbdDataSetTableAdapters.jgjxTableAdapter
    Friend WithEvents JgfcTableAdapter As ribbonpad.aisbdDataSetTableAdapters.jgfcTableAdapter
    Friend WithEvents JgzcgsbTableAdapter As ribbonpad.aisbdDataSetTableAdapters.jgzcgsbTableAdapter
    Friend WithEvents YgzcgsbTableAdapter As ribbonpad.aisbdDataSetTableAdapters.ygzcgsbTableAdapter
    Friend WithEvents JgfcgsbTableAdapter As ribbonpad.aisbdDataSetTableAdapters.jgfcgsbTableAdapter
    Friend WithEvents YgfcgsbTableAdapter As ribbonpad.aisbdDataSetTableAdapters.ygfcgsbTableAdapter
    Friend WithEvents FcjcTableAdapter As ribbonpad.aisbdDataSetTableAdapters.fcjcTableAdapter
    Friend WithEvents JxjcTableAdapter As ribbonpad.aisbdDataSetTableAdapters.jxjcTableAdapter
    Friend WithEvents ZcjcTableAdapter As ribbonpad.aisbdDataSetTableAdapters.zcjcTableAdapter
    Friend WithEvents RgjcTableAdapter As ribbonpad.aisbdDataSetTableAdapters.rgjcTableAdapter
    Friend WithEvents 乙供机械明细表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供机械明细表TableAdapter
    Friend WithEvents 乙供机械汇总表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供机械汇总表TableAdapter
    Friend WithEvents 乙供人工明细表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供人工明细表TableAdapter
    Friend WithEvents 乙供辅材汇总表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供辅材汇总表TableAdapter
    Friend WithEvents 乙供辅材明细表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供辅材明细表TableAdapter
    Friend WithEvents 乙供主材汇总表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供主材汇总表TableAdapter
    Friend WithEvents 乙供主材明细表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供主材明细表TableAdapter
    Friend WithEvents 乙供人工汇总表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.乙供人工汇总表TableAdapter
    Friend WithEvents 人工汇总表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.人工汇总表TableAdapter
    Friend WithEvents 机械汇总表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.机械汇总表TableAdapter
    Friend WithEvents 机械明细表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.机械明细表TableAdapter
    Friend WithEvents 辅材汇总表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.辅材汇总表TableAdapter
    Friend WithEvents 辅材明细表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.辅材明细表TableAdapter
    Friend WithEvents 主材汇总表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.主材汇总表TableAdapter
    Friend WithEvents 成本分析表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.成本分析表TableAdapter
    Friend WithEvents 人工明细表TableAdapter As ribbonpad.aisbdDataSetTableAdapters.人工明细表TableAdapter
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents ExpandableSplitter2 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents ExpandableSplitter6 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ReportViewer58 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TreeView4 As System.Windows.Forms.TreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents 剪切ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 复制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粘贴ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 撤销ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 重做ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全选ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全部剪切ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打开文本ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存文本ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清除图片ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清除模板图片ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog5 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog6 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog8 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog10 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class

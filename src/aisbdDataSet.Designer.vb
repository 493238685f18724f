Option Strict Off
Option Explicit On

''' <summary>
''' The typed DataSet of the project's working database, data.mdb in the program's folder
''' (setting aisbdConnectionString): the project grid table gclys and the tables that the reports
''' show, in the order of the TableAdapterManager. Its table adapters are in aisbdDataSet.TableAdapters.Designer.vb.
''' </summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
Partial Public Class aisbdDataSet
    Inherits Global.System.Data.DataSet

    ' The columns of the report tables. No report layout is left to name their fields, so each
    ' kind of table has a plain set after what its name says, keyed by an AutoNumber Id.
    Friend Const ProjectColumns As String = "Id,工程名称,工程地点,建设单位,施工单位,编制人,审核人,编制日期,备注"
    Friend Const FeeColumns As String = "Id,序号,费用名称,计算基础,费率,金额,备注"
    Friend Const BillColumns As String = "Id,序号,部位,项目编码,项目名称,项目特征,单位,工程量,综合单价,合价"
    Friend Const WorkColumns As String = "Id,序号,项目编码,项目名称,工作内容"
    Friend Const ResourceColumns As String = "Id,序号,部位,类别,编号,名称,规格,单位,数量,单价,合价,备注"
    Friend Const PriceDiffColumns As String = "Id,序号,编号,名称,规格,单位,数量,定额价,市场价,价差,价差合计"
    Friend Const TradeColumns As String = "Id,序号,工种,级别,单位,数量,单价,工资"
    Friend Const CostColumns As String = "Id,序号,项目名称,预算金额,成本金额,利润,利润率"

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "aisbdDataSet"
        Me.Tables.AddRange(New Global.System.Data.DataTable() { _
            Me.bl, Me.clfxb, Me.fcjc, Me.gclqd, Me.gclys, Me.gclysbj, Me.gcxx, Me.gsxx, _
            Me.jgfc, Me.jgfccgb, Me.jgfcgsb, Me.jgjx, Me.jgrg, Me.jgzc, Me.jgzccgb, Me.jgzcgsb, _
            Me.jxjc, Me.qdbwhz, Me.qdbwmx, Me.qdxmhz, Me.qdxmmx, Me.qfb, Me.rgjc, Me.ygfcgsb, _
            Me.ygrgflbwg, Me.ygzcgsb, Me.zcjc, Me.工程量清单, Me.价差甲供提取表, Me.乙供人工汇总表, Me.乙供人工明细表, Me.辅材汇总表, _
            Me.辅材明细表, Me.机械汇总表, Me.机械明细表, Me.人材机按部位汇总, Me.人材机按部位明细, Me.人材机按类别汇总, Me.人材机按类别明细, Me.人材机按项目汇总, _
            Me.人材机按项目明细, Me.人材机总表, Me.人工汇总表, Me.人工明细表, Me.乙供电工, Me.乙供辅材汇总表, Me.乙供辅材明细表, Me.乙供机械汇总表, _
            Me.乙供机械明细表, Me.乙供木工, Me.乙供普工, Me.乙供其他工, Me.乙供瓦工, Me.乙供油漆工, Me.乙供主材汇总表, Me.乙供主材明细表, _
            Me.乙供总表, Me.主材汇总表, Me.主材明细表, Me.成本分析表, Me.gclysbj1})
    End Sub

    Public ReadOnly Property bl As New blDataTable
    Public ReadOnly Property clfxb As New clfxbDataTable
    Public ReadOnly Property fcjc As New fcjcDataTable
    Public ReadOnly Property gclqd As New gclqdDataTable
    Public ReadOnly Property gclys As New gclysDataTable
    Public ReadOnly Property gclysbj As New gclysbjDataTable
    Public ReadOnly Property gcxx As New gcxxDataTable
    Public ReadOnly Property gsxx As New gsxxDataTable
    Public ReadOnly Property jgfc As New jgfcDataTable
    Public ReadOnly Property jgfccgb As New jgfccgbDataTable
    Public ReadOnly Property jgfcgsb As New jgfcgsbDataTable
    Public ReadOnly Property jgjx As New jgjxDataTable
    Public ReadOnly Property jgrg As New jgrgDataTable
    Public ReadOnly Property jgzc As New jgzcDataTable
    Public ReadOnly Property jgzccgb As New jgzccgbDataTable
    Public ReadOnly Property jgzcgsb As New jgzcgsbDataTable
    Public ReadOnly Property jxjc As New jxjcDataTable
    Public ReadOnly Property qdbwhz As New qdbwhzDataTable
    Public ReadOnly Property qdbwmx As New qdbwmxDataTable
    Public ReadOnly Property qdxmhz As New qdxmhzDataTable
    Public ReadOnly Property qdxmmx As New qdxmmxDataTable
    Public ReadOnly Property qfb As New qfbDataTable
    Public ReadOnly Property rgjc As New rgjcDataTable
    Public ReadOnly Property ygfcgsb As New ygfcgsbDataTable
    Public ReadOnly Property ygrgflbwg As New ygrgflbwgDataTable
    Public ReadOnly Property ygzcgsb As New ygzcgsbDataTable
    Public ReadOnly Property zcjc As New zcjcDataTable
    Public ReadOnly Property 工程量清单 As New 工程量清单DataTable
    Public ReadOnly Property 价差甲供提取表 As New 价差甲供提取表DataTable
    Public ReadOnly Property 乙供人工汇总表 As New 乙供人工汇总表DataTable
    Public ReadOnly Property 乙供人工明细表 As New 乙供人工明细表DataTable
    Public ReadOnly Property 辅材汇总表 As New 辅材汇总表DataTable
    Public ReadOnly Property 辅材明细表 As New 辅材明细表DataTable
    Public ReadOnly Property 机械汇总表 As New 机械汇总表DataTable
    Public ReadOnly Property 机械明细表 As New 机械明细表DataTable
    Public ReadOnly Property 人材机按部位汇总 As New 人材机按部位汇总DataTable
    Public ReadOnly Property 人材机按部位明细 As New 人材机按部位明细DataTable
    Public ReadOnly Property 人材机按类别汇总 As New 人材机按类别汇总DataTable
    Public ReadOnly Property 人材机按类别明细 As New 人材机按类别明细DataTable
    Public ReadOnly Property 人材机按项目汇总 As New 人材机按项目汇总DataTable
    Public ReadOnly Property 人材机按项目明细 As New 人材机按项目明细DataTable
    Public ReadOnly Property 人材机总表 As New 人材机总表DataTable
    Public ReadOnly Property 人工汇总表 As New 人工汇总表DataTable
    Public ReadOnly Property 人工明细表 As New 人工明细表DataTable
    Public ReadOnly Property 乙供电工 As New 乙供电工DataTable
    Public ReadOnly Property 乙供辅材汇总表 As New 乙供辅材汇总表DataTable
    Public ReadOnly Property 乙供辅材明细表 As New 乙供辅材明细表DataTable
    Public ReadOnly Property 乙供机械汇总表 As New 乙供机械汇总表DataTable
    Public ReadOnly Property 乙供机械明细表 As New 乙供机械明细表DataTable
    Public ReadOnly Property 乙供木工 As New 乙供木工DataTable
    Public ReadOnly Property 乙供普工 As New 乙供普工DataTable
    Public ReadOnly Property 乙供其他工 As New 乙供其他工DataTable
    Public ReadOnly Property 乙供瓦工 As New 乙供瓦工DataTable
    Public ReadOnly Property 乙供油漆工 As New 乙供油漆工DataTable
    Public ReadOnly Property 乙供主材汇总表 As New 乙供主材汇总表DataTable
    Public ReadOnly Property 乙供主材明细表 As New 乙供主材明细表DataTable
    Public ReadOnly Property 乙供总表 As New 乙供总表DataTable
    Public ReadOnly Property 主材汇总表 As New 主材汇总表DataTable
    Public ReadOnly Property 主材明细表 As New 主材明细表DataTable
    Public ReadOnly Property 成本分析表 As New 成本分析表DataTable
    Public ReadOnly Property gclysbj1 As New gclysbj1DataTable

    Partial Public Class blDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("bl", FeeColumns)
        End Sub
    End Class

    Partial Public Class clfxbDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("clfxb", ResourceColumns)
        End Sub
    End Class

    Partial Public Class fcjcDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("fcjc", PriceDiffColumns)
        End Sub
    End Class

    Partial Public Class gclqdDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("gclqd", BillColumns)
        End Sub
    End Class

    ''' <summary>
    ''' The project grid's table. Column 12 (GUID) is the row key; frmMain works on a copy of the
    ''' table (biao), which is of this type too, and looks rows up and makes new ones through it.
    ''' </summary>
    Partial Public Class gclysDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("gclys", "序号,编号,名称,系数,计算式,数量,单价,合价,封装,包号,附注,标记,GUID,说明,单位,状态,描述,数控量,规格,件数,备注,扩展1,扩展2", "GUID")
        End Sub

        ''' <summary>The row whose key (column 12, GUID) is the given value, or Nothing.</summary>
        Public Function FindRow(ByVal key As Object) As Global.System.Data.DataRow
            Return Me.Rows.Find(key)
        End Function

        ''' <summary>A new row with this table's columns, not yet added to it.</summary>
        Public Function GetNewRow() As Global.System.Data.DataRow
            Return Me.NewRow()
        End Function
    End Class

    Partial Public Class gclysbjDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("gclysbj", WorkColumns)
        End Sub
    End Class

    Partial Public Class gcxxDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("gcxx", ProjectColumns)
        End Sub
    End Class

    Partial Public Class gsxxDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("gsxx", FeeColumns)
        End Sub
    End Class

    Partial Public Class jgfcDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("jgfc", ResourceColumns)
        End Sub
    End Class

    Partial Public Class jgfccgbDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("jgfccgb", ResourceColumns)
        End Sub
    End Class

    Partial Public Class jgfcgsbDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("jgfcgsb", ResourceColumns)
        End Sub
    End Class

    Partial Public Class jgjxDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("jgjx", ResourceColumns)
        End Sub
    End Class

    Partial Public Class jgrgDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("jgrg", ResourceColumns)
        End Sub
    End Class

    Partial Public Class jgzcDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("jgzc", ResourceColumns)
        End Sub
    End Class

    Partial Public Class jgzccgbDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("jgzccgb", ResourceColumns)
        End Sub
    End Class

    Partial Public Class jgzcgsbDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("jgzcgsb", ResourceColumns)
        End Sub
    End Class

    Partial Public Class jxjcDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("jxjc", PriceDiffColumns)
        End Sub
    End Class

    Partial Public Class qdbwhzDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("qdbwhz", BillColumns)
        End Sub
    End Class

    Partial Public Class qdbwmxDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("qdbwmx", BillColumns)
        End Sub
    End Class

    Partial Public Class qdxmhzDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("qdxmhz", BillColumns)
        End Sub
    End Class

    Partial Public Class qdxmmxDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("qdxmmx", BillColumns)
        End Sub
    End Class

    Partial Public Class qfbDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("qfb", FeeColumns)
        End Sub
    End Class

    Partial Public Class rgjcDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("rgjc", PriceDiffColumns)
        End Sub
    End Class

    Partial Public Class ygfcgsbDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("ygfcgsb", ResourceColumns)
        End Sub
    End Class

    Partial Public Class ygrgflbwgDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("ygrgflbwg", ResourceColumns)
        End Sub
    End Class

    Partial Public Class ygzcgsbDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("ygzcgsb", ResourceColumns)
        End Sub
    End Class

    Partial Public Class zcjcDataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("zcjc", PriceDiffColumns)
        End Sub
    End Class

    Partial Public Class 工程量清单DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("工程量清单", BillColumns)
        End Sub
    End Class

    Partial Public Class 价差甲供提取表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("价差甲供提取表", PriceDiffColumns)
        End Sub
    End Class

    Partial Public Class 乙供人工汇总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供人工汇总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 乙供人工明细表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供人工明细表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 辅材汇总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("辅材汇总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 辅材明细表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("辅材明细表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 机械汇总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("机械汇总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 机械明细表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("机械明细表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 人材机按部位汇总DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("人材机按部位汇总", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 人材机按部位明细DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("人材机按部位明细", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 人材机按类别汇总DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("人材机按类别汇总", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 人材机按类别明细DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("人材机按类别明细", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 人材机按项目汇总DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("人材机按项目汇总", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 人材机按项目明细DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("人材机按项目明细", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 人材机总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("人材机总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 人工汇总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("人工汇总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 人工明细表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("人工明细表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 乙供电工DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供电工", TradeColumns)
        End Sub
    End Class

    Partial Public Class 乙供辅材汇总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供辅材汇总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 乙供辅材明细表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供辅材明细表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 乙供机械汇总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供机械汇总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 乙供机械明细表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供机械明细表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 乙供木工DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供木工", TradeColumns)
        End Sub
    End Class

    Partial Public Class 乙供普工DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供普工", TradeColumns)
        End Sub
    End Class

    Partial Public Class 乙供其他工DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供其他工", TradeColumns)
        End Sub
    End Class

    Partial Public Class 乙供瓦工DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供瓦工", TradeColumns)
        End Sub
    End Class

    Partial Public Class 乙供油漆工DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供油漆工", TradeColumns)
        End Sub
    End Class

    Partial Public Class 乙供主材汇总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供主材汇总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 乙供主材明细表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供主材明细表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 乙供总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("乙供总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 主材汇总表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("主材汇总表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 主材明细表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("主材明细表", ResourceColumns)
        End Sub
    End Class

    Partial Public Class 成本分析表DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("成本分析表", CostColumns)
        End Sub
    End Class

    Partial Public Class gclysbj1DataTable
        Inherits DataTableBase
        Public Sub New()
            MyBase.New("gclysbj1", WorkColumns)
        End Sub
    End Class
End Class

''' <summary>
''' The typed DataSet that Form1's designer creates: the table 产品 with the columns that
''' OleDbDataAdapter1 maps, 单价 a Decimal so that the view can filter and sort by it.
''' </summary>
Public Class myDS
    Inherits DataSet

    Private ReadOnly table产品 As DataTable

    Public Sub New()
        DataSetName = "myDS"
        table产品 = Tables.Add("产品")
        With table产品.Columns
            .Add("产品ID", GetType(Integer))
            .Add("产品名称", GetType(String))
            .Add("供应商ID", GetType(Integer))
            .Add("类别ID", GetType(Integer))
            .Add("单位数量", GetType(String))
            .Add("单价", GetType(Decimal))
            .Add("库存量", GetType(Short))
            .Add("订购量", GetType(Short))
            .Add("再订购量", GetType(Short))
            .Add("中止", GetType(Boolean))
        End With
    End Sub

    Public ReadOnly Property 产品() As DataTable
        Get
            Return table产品
        End Get
    End Property
End Class

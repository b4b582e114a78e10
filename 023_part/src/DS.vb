''' <summary>
''' The typed DataSet that Form1's designer creates: the table 客户 with the columns that OleDA1
''' maps.
''' </summary>
Public Class DS
    Inherits DataSet

    Private ReadOnly table客户 As DataTable

    Public Sub New()
        DataSetName = "DS"
        table客户 = Tables.Add("客户")
        For Each column In {"客户ID", "公司名称", "联系人姓名", "联系人头衔", "地址", "城市", "地区", "邮政编码", "国家", "电话", "传真"}
            table客户.Columns.Add(column, GetType(String))
        Next
    End Sub

    Public ReadOnly Property 客户() As DataTable
        Get
            Return table客户
        End Get
    End Property
End Class

Option Explicit On
Option Strict On
Imports System.Data.OleDb

Public Class Form1

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    <System.STAThread()> Shared Sub Main()
        Application.Run(New Form1())
    End Sub

#Region " 事件处理 "
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the adapter's rows into MyDS1 before binding, so the grid shows the filled data
        ' through DV1 from the start.
        OleDbDataAdapter1.Fill(MyDS1)
        DataGrid1.DataSource = DV1
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Shows only rows edited since the fill, with their current values.
        DV1.RowStateFilter = DataViewRowState.ModifiedCurrent
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim price As Decimal
        ' Text that doesn't parse as a decimal leaves the existing filter unchanged.
        If Decimal.TryParse(TextBox1.Text, price) Then
            ' Invariant culture keeps the decimal point as ".", so 12.5 becomes "单价 > 12.5" under
            ' any locale.
            DV1.RowFilter = "单价 > " + price.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DV1.Sort = "单价 DESC"
    End Sub
#End Region
End Class

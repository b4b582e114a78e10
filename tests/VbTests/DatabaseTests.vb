''' <summary>
''' Tests drive the data view and data binding forms and run the SampleData console program, all
''' reading the Northwind data that the OleDb classes open as a SQLite file. The row counts and
''' values checked here, such as seven products and customers KH001 to KH005, hold only for the rows
''' that Northwind.sql creates. The forms are filled when they are shown, so each test reads the
''' grid's DataSource only after Show. The last test points NORTHWIND_DB at a new temporary file to
''' check that a missing database is built from the script.
''' </summary>
Public Class DatabaseTests

    Private Shared Function Prices(ByVal view As DataView) As Decimal()
        ' CDec turns each row's 单价 into a Decimal so that prices can be compared and listed in
        ' view order.
        Return view.Cast(Of DataRowView)().Select(Function(r) CDec(r("单价"))).ToArray()
    End Function

    <Fact>
    Public Sub Data_view_filters_by_price_and_sorts_highest_first()
        Run(Sub()
                Dim form As New 数据视图.Form1
                form.Show()
                Dim view = CType(Find(Of DataGrid)(form, "DataGrid1").DataSource, DataView)
                ' Seven products are shown before any filter is applied.
                Assert.Equal(7, view.Count)
                Dim limit = Find(Of TextBox)(form, "TextBox1")
                limit.Text = "20"
                Find(Of Button)(form, "Button2").PerformClick()
                ' A limit of 20 leaves four rows, and each is priced strictly above 20.
                Assert.Equal(4, view.Count)
                Assert.All(Prices(view), Sub(p) Assert.True(p > 20))
                limit.Text = "not a number"
                ' Text that is not a number leaves the previous filter in place, still four rows,
                ' and throws nothing.
                Find(Of Button)(form, "Button2").PerformClick()
                Assert.Equal(4, view.Count)
                Find(Of Button)(form, "Button3").PerformClick()
                ' Button3 sorts the filtered rows by price, highest first: 62.5, 39, 22, 21.35.
                Assert.Equal({62.5D, 39D, 22D, 21.35D}, Prices(view))
            End Sub)
    End Sub

    <Fact>
    Public Sub Data_view_shows_only_the_rows_edited()
        Run(Sub()
                Dim form As New 数据视图.Form1
                form.Show()
                Dim view = CType(Find(Of DataGrid)(form, "DataGrid1").DataSource, DataView)
                view(1)("单价") = 30D
                ' EndEdit commits the DataRowView edit so the row counts as modified. Without it
                ' Button1's view would not include the row.
                view(1).EndEdit()
                Find(Of Button)(form, "Button1").PerformClick()
                ' Only the edited second row, 牛奶, is left in the view.
                Assert.Equal("牛奶", view.Cast(Of DataRowView)().Single()("产品名称"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Data_binding_moves_through_the_customers_stopping_at_the_ends()
        Run(Sub()
                Dim form As New 数据绑定.Form1
                form.Show()
                Dim id = Find(Of TextBox)(form, "TextBox1")
                Dim click = Sub(name As String) Find(Of Button)(form, name).PerformClick()
                Assert.Equal("KH001", id.Text)
                Assert.Equal("江河贸易公司", Find(Of TextBox)(form, "TextBox2").Text)
                Assert.Equal("长江路 12 号", Find(Of TextBox)(form, "TextBox4").Text)
                Assert.Equal("(025) 81234567", Find(Of TextBox)(form, "TextBox5").Text)
                ' Button2 on the first record leaves the position unchanged, and so does Button3
                ' on the last. Button4 jumps to the last record, KH005, and Button1 goes back to
                ' KH001.
                click("Button2")
                Assert.Equal("KH001", id.Text)
                click("Button3")
                Assert.Equal("KH002", id.Text)
                Assert.Equal("中山大道 8 号", Find(Of TextBox)(form, "TextBox4").Text)
                Assert.Equal("(025) 82345678", Find(Of TextBox)(form, "TextBox5").Text)
                click("Button4")
                Assert.Equal("KH005", id.Text)
                click("Button3")
                Assert.Equal("KH005", id.Text)
                click("Button2")
                Assert.Equal("KH004", id.Text)
                click("Button1")
                Assert.Equal("KH001", id.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Data_binding_puts_the_customers_of_the_typed_city_in_the_grid()
        Run(Sub()
                Dim form As New 数据绑定.Form1
                form.Show()
                Dim grid = Find(Of DataGrid)(form, "DataGrid1")
                Dim city = Find(Of TextBox)(form, "TextBox6")
                city.Text = "南京"
                Find(Of Button)(form, "Button5").PerformClick()
                Assert.Equal({"KH001", "KH002"}, CType(grid.DataSource, DataView).Cast(Of DataRowView)().Select(Function(r) CStr(r("客户ID"))).ToArray())
                ' A city name that contains a single quote must still match exactly one company.
                city.Text = "St. John's"
                Find(Of Button)(form, "Button5").PerformClick()
                Assert.Equal("枫叶进出口", CType(grid.DataSource, DataView).Cast(Of DataRowView)().Single()("公司名称"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Sample_data_prints_each_employee()
        ' Empty entries are dropped so that trailing line feeds add no lines. Each printed line
        ' starts with a tab, then id, surname, given name and address, separated by tabs.
        Dim lines = Ui.Console("SampleData", vbLf).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({vbTab & "1" & vbTab & "孙" & vbTab & "浩然" & vbTab & "青年路 21 号",
                      vbTab & "2" & vbTab & "郑" & vbTab & "雨欣" & vbTab & "和平街 5 号",
                      vbTab & "3" & vbTab & "何" & vbTab & "志远" & vbTab & "光明里 17 号"}, lines)
    End Sub

    <Fact>
    Public Sub Setting_points_the_connections_at_the_named_database_made_from_the_script()
        ' A Guid in the name makes sure the file does not exist yet, so opening the connection
        ' must build it from Northwind.sql.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "northwind-" & Guid.NewGuid().ToString("N") & ".db")
        Environment.SetEnvironmentVariable("NORTHWIND_DB", file)
        Try
            Assert.Contains("何" & vbTab & "志远", Ui.Console("SampleData", vbLf))
            Assert.True(IO.File.Exists(file))
        Finally
            ' Clearing the setting in Finally sends later connections back to Northwind.db beside
            ' the program.
            Environment.SetEnvironmentVariable("NORTHWIND_DB", Nothing)
            IO.File.Delete(file)
        End Try
    End Sub

End Class

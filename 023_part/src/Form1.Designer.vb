Option Strict Off
Option Explicit On 

Partial Class Form1

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的。
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents OleDbConn1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDA1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Ds1 As 数据绑定.DS
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.OleDbConn1 = New System.Data.OleDb.OleDbConnection
        Me.OleDA1 = New System.Data.OleDb.OleDbDataAdapter
        Me.Ds1 = New 数据绑定.DS
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        CType(Me.Ds1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConn1
        '
        Me.OleDbConn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=G:\Prog" & _
        "ram Files\Office2000\Office\Samples\Northwind.mdb;Mode=Share Deny None;Extended " & _
        "Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:D" & _
        "atabase Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet" & _
        " OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:N" & _
        "ew Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt " & _
        "Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Wit" & _
        "hout Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'OleDA1
        '
        Me.OleDA1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDA1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDA1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDA1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "客户", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("城市", "城市"), New System.Data.Common.DataColumnMapping("传真", "传真"), New System.Data.Common.DataColumnMapping("地区", "地区"), New System.Data.Common.DataColumnMapping("地址", "地址"), New System.Data.Common.DataColumnMapping("电话", "电话"), New System.Data.Common.DataColumnMapping("公司名称", "公司名称"), New System.Data.Common.DataColumnMapping("国家", "国家"), New System.Data.Common.DataColumnMapping("客户ID", "客户ID"), New System.Data.Common.DataColumnMapping("联系人头衔", "联系人头衔"), New System.Data.Common.DataColumnMapping("联系人姓名", "联系人姓名"), New System.Data.Common.DataColumnMapping("邮政编码", "邮政编码")})})
        Me.OleDA1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'Ds1
        '
        Me.Ds1.DataSetName = "DS"
        Me.Ds1.Locale = New System.Globalization.CultureInfo("zh-CN")
        Me.Ds1.Namespace = "http://www.tempuri.org/DS.xsd"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.TextBox1, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.Button2, Me.Button3, Me.Button4})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 168)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "简单绑定"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(32, 136)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 24)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "首行"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds1, "客户.客户ID"))
        Me.TextBox1.Location = New System.Drawing.Point(72, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(72, 21)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "客户ID"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "公司名称"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(152, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "联系人"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "地  址"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "电  话"
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds1, "客户.公司名称"))
        Me.TextBox2.Location = New System.Drawing.Point(72, 48)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(192, 21)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.Text = ""
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Ds1, "客户.联系人姓名"))
        Me.TextBox3.Location = New System.Drawing.Point(200, 16)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(64, 21)
        Me.TextBox3.TabIndex = 9
        Me.TextBox3.Text = ""
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(72, 80)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(192, 21)
        Me.TextBox4.TabIndex = 7
        Me.TextBox4.Text = ""
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(72, 112)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(112, 21)
        Me.TextBox5.TabIndex = 8
        Me.TextBox5.Text = ""
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(88, 136)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 24)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "上一行"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(144, 136)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 24)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "下一行"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(200, 136)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(48, 24)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "末行"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBox1, Me.Label6})
        Me.GroupBox2.Location = New System.Drawing.Point(288, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 168)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "复杂绑定"
        '
        'ListBox1
        '
        Me.ListBox1.DataSource = Me.Ds1
        Me.ListBox1.DisplayMember = "客户.传真"
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(8, 32)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(192, 124)
        Me.ListBox1.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "传真"
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowSorting = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(8, 184)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(488, 120)
        Me.DataGrid1.TabIndex = 4
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 城市, 传真, 地区, 地址, 电话, 公司名称, 国家, 客户ID, 联系人头衔, 联系人姓名, 邮政编码 FRO" & _
        "M 客户"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConn1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO 客户(城市, 传真, 地区, 地址, 电话, 公司名称, 国家, 客户ID, 联系人头衔, 联系人姓名, 邮政" & _
        "编码) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConn1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("城市", System.Data.OleDb.OleDbType.WChar, 15, "城市"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("传真", System.Data.OleDb.OleDbType.WChar, 24, "传真"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("地区", System.Data.OleDb.OleDbType.WChar, 15, "地区"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("地址", System.Data.OleDb.OleDbType.WChar, 60, "地址"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("电话", System.Data.OleDb.OleDbType.WChar, 24, "电话"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("公司名称", System.Data.OleDb.OleDbType.WChar, 40, "公司名称"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("国家", System.Data.OleDb.OleDbType.WChar, 15, "国家"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("客户ID", System.Data.OleDb.OleDbType.WChar, 5, "客户ID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("联系人头衔", System.Data.OleDb.OleDbType.WChar, 30, "联系人头衔"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("联系人姓名", System.Data.OleDb.OleDbType.WChar, 30, "联系人姓名"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("邮政编码", System.Data.OleDb.OleDbType.WChar, 10, "邮政编码"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE 客户 SET 城市 = ?, 传真 = ?, 地区 = ?, 地址 = ?, 电话 = ?, 公司名称 = ?, 国家 = ?, 客户" & _
        "ID = ?, 联系人头衔 = ?, 联系人姓名 = ?, 邮政编码 = ? WHERE (客户ID = ?) AND (传真 = ? OR ? IS NULL" & _
        " AND 传真 IS NULL) AND (公司名称 = ?) AND (国家 = ? OR ? IS NULL AND 国家 IS NULL) AND (地区 = " & _
        "? OR ? IS NULL AND 地区 IS NULL) AND (地址 = ? OR ? IS NULL AND 地址 IS NULL) AND (城市 = ? OR " & _
        "? IS NULL AND 城市 IS NULL) AND (电话 = ? OR ? IS NULL AND 电话 IS NULL) AND (联系人头衔 = ? O" & _
        "R ? IS NULL AND 联系人头衔 IS NULL) AND (联系人姓名 = ? OR ? IS NULL AND 联系人姓名 IS NULL) AND" & _
        " (邮政编码 = ? OR ? IS NULL AND 邮政编码 IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConn1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("城市", System.Data.OleDb.OleDbType.WChar, 15, "城市"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("传真", System.Data.OleDb.OleDbType.WChar, 24, "传真"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("地区", System.Data.OleDb.OleDbType.WChar, 15, "地区"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("地址", System.Data.OleDb.OleDbType.WChar, 60, "地址"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("电话", System.Data.OleDb.OleDbType.WChar, 24, "电话"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("公司名称", System.Data.OleDb.OleDbType.WChar, 40, "公司名称"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("国家", System.Data.OleDb.OleDbType.WChar, 15, "国家"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("客户ID", System.Data.OleDb.OleDbType.WChar, 5, "客户ID"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("联系人头衔", System.Data.OleDb.OleDbType.WChar, 30, "联系人头衔"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("联系人姓名", System.Data.OleDb.OleDbType.WChar, 30, "联系人姓名"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("邮政编码", System.Data.OleDb.OleDbType.WChar, 10, "邮政编码"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_客户ID", System.Data.OleDb.OleDbType.WChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "客户ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_传真", System.Data.OleDb.OleDbType.WChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "传真", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_传真1", System.Data.OleDb.OleDbType.WChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "传真", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_公司名称", System.Data.OleDb.OleDbType.WChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "公司名称", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_国家", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "国家", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_国家1", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "国家", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_地区", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "地区", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_地区1", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "地区", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_地址", System.Data.OleDb.OleDbType.WChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "地址", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_地址1", System.Data.OleDb.OleDbType.WChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "地址", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_城市", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "城市", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_城市1", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "城市", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_电话", System.Data.OleDb.OleDbType.WChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "电话", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_电话1", System.Data.OleDb.OleDbType.WChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "电话", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_联系人头衔", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "联系人头衔", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_联系人头衔1", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "联系人头衔", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_联系人姓名", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "联系人姓名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_联系人姓名1", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "联系人姓名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_邮政编码", System.Data.OleDb.OleDbType.WChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "邮政编码", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_邮政编码1", System.Data.OleDb.OleDbType.WChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "邮政编码", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM 客户 WHERE (客户ID = ?) AND (传真 = ? OR ? IS NULL AND 传真 IS NULL) AND (公司名称 = " & _
        "?) AND (国家 = ? OR ? IS NULL AND 国家 IS NULL) AND (地区 = ? OR ? IS NULL AND 地区 IS NULL) " & _
        "AND (地址 = ? OR ? IS NULL AND 地址 IS NULL) AND (城市 = ? OR ? IS NULL AND 城市 IS NULL) AND " & _
        "(电话 = ? OR ? IS NULL AND 电话 IS NULL) AND (联系人头衔 = ? OR ? IS NULL AND 联系人头衔 IS NULL) " & _
        "AND (联系人姓名 = ? OR ? IS NULL AND 联系人姓名 IS NULL) AND (邮政编码 = ? OR ? IS NULL AND 邮政编码 I" & _
        "S NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConn1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_客户ID", System.Data.OleDb.OleDbType.WChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "客户ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_传真", System.Data.OleDb.OleDbType.WChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "传真", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_传真1", System.Data.OleDb.OleDbType.WChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "传真", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_公司名称", System.Data.OleDb.OleDbType.WChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "公司名称", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_国家", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "国家", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_国家1", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "国家", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_地区", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "地区", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_地区1", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "地区", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_地址", System.Data.OleDb.OleDbType.WChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "地址", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_地址1", System.Data.OleDb.OleDbType.WChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "地址", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_城市", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "城市", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_城市1", System.Data.OleDb.OleDbType.WChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "城市", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_电话", System.Data.OleDb.OleDbType.WChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "电话", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_电话1", System.Data.OleDb.OleDbType.WChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "电话", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_联系人头衔", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "联系人头衔", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_联系人头衔1", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "联系人头衔", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_联系人姓名", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "联系人姓名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_联系人姓名1", System.Data.OleDb.OleDbType.WChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "联系人姓名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_邮政编码", System.Data.OleDb.OleDbType.WChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "邮政编码", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_邮政编码1", System.Data.OleDb.OleDbType.WChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "邮政编码", System.Data.DataRowVersion.Original, Nothing))
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(368, 312)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 24)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "数据绑定"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(144, 320)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "客户所在城市"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(232, 312)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(136, 21)
        Me.TextBox6.TabIndex = 7
        Me.TextBox6.Text = ""
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(504, 341)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBox6, Me.Label7, Me.Button5, Me.DataGrid1, Me.GroupBox2, Me.GroupBox1})
        Me.Name = "Form1"
        Me.Text = "数据绑定例程"
        CType(Me.Ds1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

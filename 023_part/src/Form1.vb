' Fills a dataset from an OLE DB adapter on load, binds two text boxes to the customer table's
' address and phone columns, and keeps that table's binding manager. Four buttons move its
' position to the first, previous, next or last record. A fifth filters the table's default view
' by the typed city and shows it in the grid.
Option Strict Off
Option Explicit On 

Imports System.Data.OleDb

Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    Private myBMB As System.Windows.Forms.BindingManagerBase

#Region "例程实现"

    '***************************** 事件处理 *******************************
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fill runs first so the table and columns named in the bindings exist when they are
        ' resolved.
        OleDA1.Fill(Ds1)
        TextBox4.DataBindings.Add(New Binding("text", Ds1, "客户.地址"))
        TextBox5.DataBindings.Add(New Binding("text", Ds1, "客户.电话"))
        ' The manager is looked up by data source and member; every box is bound through Ds1
        ' and "客户", so all of them follow this position.
        myBMB = Me.GroupBox1.BindingContext(Ds1, "客户")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myBMB.Position = 0
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Count minus one is the last index; with five rows the position becomes 4.
        myBMB.Position = myBMB.Count() - 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If myBMB.Position > 0 Then
            myBMB.Position -= 1
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If myBMB.Position < (myBMB.Count() - 1) Then
            myBMB.Position += 1
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim myDv As DataView
        myDv = Ds1.Tables("客户").DefaultView()
        ' Doubling quotes keeps input one literal: O'Hare gives 城市='O''Hare'.
        myDv.RowFilter = ("城市='" & Replace(TextBox6.Text, "'", "''") & "'")
        Me.DataGrid1.DataSource = myDv
    End Sub
#End Region

End Class

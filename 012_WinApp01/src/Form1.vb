Option Strict On

Public Class Form1

    ''' <summary>
    ''' WithEvents lets btn_Click handle this button's clicks. The button only appears on the form
    ''' after Button11_Click gives it a position and size and adds it to Me.Controls.
    ''' </summary>
    Private WithEvents btn As New System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器要求此调用。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Holds the name strings added by Button2_Click. Button3_Click reads them back with indices
    ''' starting at 1, as a VB Collection requires.
    ''' </summary>
    Dim col As New Collection
    Dim myEvents As MyMouseEvent

    ''' <summary>
    ''' Entry point: it runs the message loop on a single-threaded apartment, with a new Form1 as
    ''' the main window.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As Form
        If 1 = 1 Then
            MessageBox.Show("You must enter a name.", "Name Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ShowTax()

        frm = New Form
        frm.Show()

        ' The loop adds 0.001 until i reaches 1, about a thousand passes. DoEvents on each pass
        ' keeps the UI, including the new form, processing messages while this handler is still
        ' running.
        Dim i As Double
        Do
            i = i + 0.001
            Application.DoEvents()
        Loop While i < 1

    End Sub
    Public Sub ShowTax()
        Dim scost As String = "64.00"
        Dim mcost As Decimal = 64
        Dim obj As New TaxClass
        MessageBox.Show(obj.TaxAmount(scost, 0.08))
        MessageBox.Show(obj.TaxAmount(mcost, 0.08))
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim p1 As New Student(Me.TextBox1.Text)
        ' Only the name string is stored, not the Student object. Each click adds one entry, even
        ' if the same text was added before.
        col.Add(p1.name)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Integer
        ' With an empty collection Count is 0, so the loop body never runs and no message is
        ' shown.
        For i = 1 To col.Count
            MsgBox(CStr(col(i)))
        Next
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The cast to Object lets TypeOf test the runtime type of Button3, which decides which
        ' message appears.
        If TypeOf (CType(Me.Button3, Object)) Is Form Then
            MsgBox("this is a form")
        Else
            MsgBox("i am a button")
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim arr(3) As Integer
        arr(0) = 3
        arr(1) = 2
        arr(2) = 5
        arr(3) = 8
        ' Average takes a ParamArray, so the whole array becomes its argument list: (3+2+5+8)/4 =
        ' 4.5.
        MsgBox(CStr(Average(arr)))

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim myDog As New Dog
        myDog.Name = "mad dog"
        myDog.say_name()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Add matches dladd's signature, so myadd(3, 5) calls Add and writes "8" into TextBox1.
        Dim myadd As dladd = New dladd(AddressOf Add)
        TextBox1.Text = CStr(myadd(3, 5))

        ' Math.Cos works in radians, so mycos(10) is the cosine of 10 radians.
        Dim mycos As dlcos = New dlcos(AddressOf Math.Cos)
        MsgBox("cos(10)等于" & CStr(mycos(10)))
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The variable is typed as animal, but say_weight is MustOverride, so tiger's override
        ' runs and shows 100 in a box titled "tiger".
        Dim myAnimal As animal = New tiger(100)
        myAnimal.say_weight()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim myTiger As New tiger(100)
        myTiger.say_name()
        myTiger.say_weight()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim mywhite_tiger As New white_tiger(110)
        mywhite_tiger.say_name()
        mywhite_tiger.say_weight()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        btn.Location = New Point(150, 150)
        btn.Size = New Size(80, 30)
        btn.Text = "form hello"
        Me.Controls.Add(btn)
    End Sub

    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn.Click
        Dim frm As hello
        frm = New hello
        ' ShowDialog blocks until the dialog closes. A form shown modally is not disposed when it
        ' closes, so Dispose releases it here.
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim mypet As New Greeter
        Dim newpet As New Greeter("Dog")
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        CheckBox1.Text = CStr(TimeOfDay)

    End Sub
End Class

Public Interface 接口1

    Property Name() As String
    Sub say_name()
End Interface

Public Class Dog
    Implements 接口1

    Dim p_name As String

    ''' <summary>
    ''' Reads and writes the p_name field, which stays Nothing until it is set.
    ''' </summary>
    Public Property Name() As String Implements 接口1.Name
        Get
            Return p_name
        End Get
        Set(ByVal Value As String)
            p_name = Value
        End Set
    End Property
    Public Sub say_name() Implements 接口1.say_name

        MsgBox("My name is " & Name)

    End Sub
End Class

Public Class Student
    Public name As String
    Public Sub New(ByVal n As String)
        name = n
    End Sub

End Class

''' <summary>
''' There is no parameterless constructor, so every subclass must pass a weight through MyBase.New.
''' The Integer is stored as a Single.
''' </summary>
Public MustInherit Class animal
    Protected weight As Single

    Public Sub New(ByVal i As Integer)
        weight = CSng(i)
    End Sub
    Public MustOverride Sub say_weight()
End Class

Public Class tiger
    Inherits animal
    Public Overrides Sub say_weight()
        MsgBox("my weight is :" & CStr(weight), , "tiger")
    End Sub
    Public Overridable Sub say_name()
        MsgBox("I am a Tiger")
    End Sub
    Public Sub New(ByVal i As Integer)
        MyBase.New(i)
    End Sub
End Class

Public Class white_tiger
    Inherits tiger
    Public Overrides Sub say_weight()
        MsgBox("my weight is :" & CStr(weight), , "white_tiger")
    End Sub

    Public Overrides Sub say_name()
        MsgBox("I am a White_Tiger")
    End Sub
    Public Sub New(ByVal i As Integer)
        MyBase.New(i)
    End Sub
End Class

Module module1
    ''' <summary>
    ''' An empty argument list shows a warning and returns 0, the default of av. Otherwise sum / n
    ''' is a Double division, which is then narrowed to Single.
    ''' </summary>
    Function Average(ByVal ParamArray i() As Integer) As Single
        Dim av As Single
        Dim n As Integer
        If i.Length = 0 Then
            MsgBox("没有传递数组", , "警告")
        Else
            Dim sum As Integer
            For Each a As Integer In i
                sum = sum + a
                n = n + 1
            Next
            av = CSng(sum / n)
        End If
        Average = av
    End Function

    Sub SayHello()
        MsgBox("你好")
    End Sub

    Function Add(ByVal i As Integer, ByVal j As Integer) As Integer
        Add = i + j
    End Function

End Module

Delegate Sub GreetingAction()
''' <summary>
''' A function delegate over two Integers. Any method with that signature, such as Add, can be
''' wrapped in it.
''' </summary>
Delegate Function dladd(ByVal a As Integer, ByVal b As Integer) As Integer
Delegate Function dlcos(ByVal x As Double) As Double

''' <summary>
''' Shows one decimal digit on seven labels used as segments. The ten-member enum selects the digit,
''' and the data property both stores it and repaints the labels. Every Case sets all seven labels,
''' painting lit segments Color.Black and unlit ones SystemColors.Control, so nothing the previous
''' digit painted carries over. The only state is p_data, which the getter returns unchanged.
''' </summary>
Public Enum jishu
    js0
    js1
    js2
    js3
    js4
    js5
    js6
    js7
    js8
    js9
End Enum

Public Class DataGlug
    ''' <summary>
    ''' Starts as js0 because that is the enum's zero value, but the labels are not painted until
    ''' the setter runs. Until then, the getter can report js0 while the labels show whatever
    ''' colours they were created with.
    ''' </summary>
    Private p_data As jishu
    ''' <summary>
    ''' The setter uses Label1 through Label7, so InitializeComponent must create them before data
    ''' is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

    End Sub
    Public Property data() As jishu
        Get
            Return p_data
        End Get
        Set(ByVal Value As jishu)
            ' The value is stored before the Select runs. A number outside js0 to js9, for example
            ' CType(10, jishu), is still stored, but it matches no Case and leaves the labels as
            ' they were.
            p_data = Value
            Select Case p_data
                ' Everything except Label7 is lit here. Together with js1 and js7 this suggests
                ' Label7 is the middle bar and Label2 the top bar, with Label3 and Label4 being
                ' the right column.
                Case 数码管.jishu.js0
                    Me.Label1.BackColor = Color.Black
                    Me.Label2.BackColor = Color.Black
                    Me.Label3.BackColor = Color.Black
                    Me.Label4.BackColor = Color.Black
                    Me.Label5.BackColor = Color.Black
                    Me.Label6.BackColor = Color.Black
                    Me.Label7.BackColor = SystemColors.Control
                ' Only Label3 and Label4, the right column, are darkened for this digit.
                Case 数码管.jishu.js1
                    Me.Label1.BackColor = SystemColors.Control
                    Me.Label2.BackColor = SystemColors.Control
                    Me.Label3.BackColor = Color.Black
                    Me.Label4.BackColor = Color.Black
                    Me.Label5.BackColor = SystemColors.Control
                    Me.Label6.BackColor = SystemColors.Control
                    Me.Label7.BackColor = SystemColors.Control
                ' Lights Label2, Label3, Label7, Label5 and Label6. Compared with js3, Label6
                ' takes the place of Label4, which fits Label6 being lower-left and Label5 the
                ' bottom.
                Case 数码管.jishu.js2
                    Me.Label1.BackColor = SystemColors.Control
                    Me.Label2.BackColor = Color.Black
                    Me.Label3.BackColor = Color.Black
                    Me.Label4.BackColor = SystemColors.Control
                    Me.Label5.BackColor = Color.Black
                    Me.Label6.BackColor = Color.Black
                    Me.Label7.BackColor = Color.Black
                Case 数码管.jishu.js3
                    Me.Label1.BackColor = SystemColors.Control
                    Me.Label2.BackColor = Color.Black
                    Me.Label3.BackColor = Color.Black
                    Me.Label4.BackColor = Color.Black
                    Me.Label5.BackColor = Color.Black
                    Me.Label6.BackColor = SystemColors.Control
                    Me.Label7.BackColor = Color.Black
                ' Leaves Label2 and Label5 unlit, and js4 is the only case that lights Label1
                ' without Label2. This places Label1 on the upper left.
                Case 数码管.jishu.js4
                    Me.Label1.BackColor = Color.Black
                    Me.Label2.BackColor = SystemColors.Control
                    Me.Label3.BackColor = Color.Black
                    Me.Label4.BackColor = Color.Black
                    Me.Label5.BackColor = SystemColors.Control
                    Me.Label6.BackColor = SystemColors.Control
                    Me.Label7.BackColor = Color.Black
                Case 数码管.jishu.js5
                    Me.Label1.BackColor = Color.Black
                    Me.Label2.BackColor = Color.Black
                    Me.Label3.BackColor = SystemColors.Control
                    Me.Label4.BackColor = Color.Black
                    Me.Label5.BackColor = Color.Black
                    Me.Label6.BackColor = SystemColors.Control
                    Me.Label7.BackColor = Color.Black
                Case 数码管.jishu.js6
                    Me.Label1.BackColor = Color.Black
                    Me.Label2.BackColor = Color.Black
                    Me.Label3.BackColor = SystemColors.Control
                    Me.Label4.BackColor = Color.Black
                    Me.Label5.BackColor = Color.Black
                    Me.Label6.BackColor = Color.Black
                    Me.Label7.BackColor = Color.Black
                Case 数码管.jishu.js7
                    Me.Label1.BackColor = SystemColors.Control
                    Me.Label2.BackColor = Color.Black
                    Me.Label3.BackColor = Color.Black
                    Me.Label4.BackColor = Color.Black
                    Me.Label5.BackColor = SystemColors.Control
                    Me.Label6.BackColor = SystemColors.Control
                    Me.Label7.BackColor = SystemColors.Control
                ' Every label is black, so this case also serves as a test that shows all seven
                ' segments.
                Case 数码管.jishu.js8
                    Me.Label1.BackColor = Color.Black
                    Me.Label2.BackColor = Color.Black
                    Me.Label3.BackColor = Color.Black
                    Me.Label4.BackColor = Color.Black
                    Me.Label5.BackColor = Color.Black
                    Me.Label6.BackColor = Color.Black
                    Me.Label7.BackColor = Color.Black
                ' Differs from js8 only in Label6, the lower-left segment, which stays at the
                ' control colour.
                Case 数码管.jishu.js9
                    Me.Label1.BackColor = Color.Black
                    Me.Label2.BackColor = Color.Black
                    Me.Label3.BackColor = Color.Black
                    Me.Label4.BackColor = Color.Black
                    Me.Label5.BackColor = Color.Black
                    Me.Label6.BackColor = SystemColors.Control
                    Me.Label7.BackColor = Color.Black
            End Select
        End Set
    End Property
End Class

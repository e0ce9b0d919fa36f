''' <summary>
''' An IPv4 address entered in four octet boxes. Each octet keeps within its Mininum and
''' Maximun; the first three raise rangeAChanged..rangeCChanged when their text changes, and a
''' key typed in any box reaches the control's own KeyPress.
''' </summary>
Public Class ipTextBox
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txtRA As New TextBox
    Public WithEvents txtRB As New TextBox
    Public WithEvents txtRC As New TextBox
    Public WithEvents txtRD As New TextBox
    ''' <summary>
    ''' Boxes, Low and High share one index, 0 to 3 for octets A to D. The range properties write
    ''' Low and High, and Clamp reads them. The text boxes are declared above this line, so they
    ''' already exist when the array takes them.
    ''' </summary>
    Private ReadOnly Boxes() As TextBox = {txtRA, txtRB, txtRC, txtRD}
    Private ReadOnly Low() As Integer = {0, 0, 0, 0}
    Private ReadOnly High() As Integer = {255, 255, 255, 255}

    Public Event rangeAChanged()
    Public Event rangeBChanged()
    Public Event rangeCChanged()

    ''' <summary>
    ''' Adds each box followed by a dot after each of the first three, so Controls runs box, dot,
    ''' box, dot, box, dot, box; OnLayout places them in that order.
    ''' </summary>
    Public Sub New()
        For I As Integer = 0 To 3
            Boxes(I).BorderStyle = BorderStyle.None
            Boxes(I).TextAlign = HorizontalAlignment.Center
            ' This limits the length of the text, not its value: "999" can be typed and stays
            ' until Clamp runs on Leave.
            Boxes(I).MaxLength = 3
            Boxes(I).Text = "0"
            Controls.Add(Boxes(I))
            ' The box's own KeyPressEventArgs is passed on, so a KeyPress handler on this control
            ' that sets Handled acts on the box's key as well.
            AddHandler Boxes(I).KeyPress, Sub(S, E) OnKeyPress(E)
            ' Bounds are applied only when a box loses focus, so text set through properties or
            ' still being typed can lie outside them.
            AddHandler Boxes(I).Leave, AddressOf Clamp
            If I < 3 Then
                Dim Dot As New Label
                Dot.Text = "."
                Dot.AutoSize = True
                Controls.Add(Dot)
            End If
        Next
        Size = New Size(232, 24)
    End Sub

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        ' Each box gets a quarter of the client width less 6, but never under 10 pixels; at a
        ' client width of 232 that is 232 \ 4 - 6 = 52.
        Dim W As Integer = Math.Max(ClientSize.Width \ 4 - 6, 10)
        Dim X As Integer = 2
        For Each C As Control In Controls
            C.Location = New Point(X, 3)
            If TypeOf C Is TextBox Then C.Width = W
            ' Boxes and dots are placed left to right from x = 2, each one starting where the
            ' previous control ended.
            X += C.Width
        Next
    End Sub

    ''' <summary>Keeps an octet within its bounds once the box is left.</summary>
    Private Sub Clamp(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the four boxes have Leave wired to this method, so the sender is always found in
        ' Boxes.
        Dim I As Integer = Array.IndexOf(Boxes, sender)
        ' Val reads the leading number and gives 0 for empty or non-numeric text. "300" becomes
        ' 255 and "abc" becomes the lower bound. If Low is above High, High wins: Low 10, High 5
        ' and V 7 give 5.
        Dim V As Integer = CInt(Val(Boxes(I).Text))
        Boxes(I).Text = CStr(Math.Min(Math.Max(V, Low(I)), High(I)))
    End Sub

    ''' <summary>
    ''' This fires on every change, including those made by Clamp and the property setters. Only the
    ''' first three boxes have a changed event.
    ''' </summary>
    Private Sub txtRA_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtRA.TextChanged
        RaiseEvent rangeAChanged()
    End Sub

    Private Sub txtRB_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtRB.TextChanged
        RaiseEvent rangeBChanged()
    End Sub

    Private Sub txtRC_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtRC.TextChanged
        RaiseEvent rangeCChanged()
    End Sub

    Public Property IPaddress() As String
        Get
            ' The raw box text is joined as it is, with no clamping.
            Return txtRA.Text & "." & txtRB.Text & "." & txtRC.Text & "." & txtRD.Text
        End Get
        Set(ByVal Value As String)
            ' Parts beyond the fourth are ignored and missing parts leave their boxes unchanged;
            ' "10.0.5" sets only A to C. The parts are neither checked nor clamped.
            Dim Parts() As String = Split(Value, ".")
            For I As Integer = 0 To Math.Min(3, UBound(Parts))
                Boxes(I).Text = Parts(I)
            Next
        End Set
    End Property

    Public Property rangeAEnabled() As Boolean
        Get
            Return txtRA.Enabled
        End Get
        Set(ByVal Value As Boolean)
            txtRA.Enabled = Value
        End Set
    End Property
    Public Property rangeBEnabled() As Boolean
        Get
            Return txtRB.Enabled
        End Get
        Set(ByVal Value As Boolean)
            txtRB.Enabled = Value
        End Set
    End Property
    Public Property rangeCEnabled() As Boolean
        Get
            Return txtRC.Enabled
        End Get
        Set(ByVal Value As Boolean)
            txtRC.Enabled = Value
        End Set
    End Property
    Public Property rangeDEnabled() As Boolean
        Get
            Return txtRD.Enabled
        End Get
        Set(ByVal Value As Boolean)
            txtRD.Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' Changing a bound does not re-clamp the current text; it takes effect the next time that box
    ''' loses focus.
    ''' </summary>
    Public Property rangeAMaximun() As Integer
        Get
            Return High(0)
        End Get
        Set(ByVal Value As Integer)
            High(0) = Value
        End Set
    End Property
    Public Property rangeBMaximun() As Integer
        Get
            Return High(1)
        End Get
        Set(ByVal Value As Integer)
            High(1) = Value
        End Set
    End Property
    Public Property rangeCMaximun() As Integer
        Get
            Return High(2)
        End Get
        Set(ByVal Value As Integer)
            High(2) = Value
        End Set
    End Property
    Public Property rangeDMaximun() As Integer
        Get
            Return High(3)
        End Get
        Set(ByVal Value As Integer)
            High(3) = Value
        End Set
    End Property

    Public Property rangeAMininum() As Integer
        Get
            Return Low(0)
        End Get
        Set(ByVal Value As Integer)
            Low(0) = Value
        End Set
    End Property
    Public Property rangeBMininum() As Integer
        Get
            Return Low(1)
        End Get
        Set(ByVal Value As Integer)
            Low(1) = Value
        End Set
    End Property
    Public Property rangeCMininum() As Integer
        Get
            Return Low(2)
        End Get
        Set(ByVal Value As Integer)
            Low(2) = Value
        End Set
    End Property
    Public Property rangeDMininum() As Integer
        Get
            Return Low(3)
        End Get
        Set(ByVal Value As Integer)
            Low(3) = Value
        End Set
    End Property

    Public Property RangeAValue() As Integer
        Get
            ' Non-numeric text reads as 0. The setter writes any integer with no check against the
            ' bounds.
            Return CInt(Val(txtRA.Text))
        End Get
        Set(ByVal Value As Integer)
            txtRA.Text = CStr(Value)
        End Set
    End Property
    Public Property RangeBValue() As Integer
        Get
            Return CInt(Val(txtRB.Text))
        End Get
        Set(ByVal Value As Integer)
            txtRB.Text = CStr(Value)
        End Set
    End Property
    Public Property RangeCValue() As Integer
        Get
            Return CInt(Val(txtRC.Text))
        End Get
        Set(ByVal Value As Integer)
            txtRC.Text = CStr(Value)
        End Set
    End Property
    Public Property RangeDValue() As Integer
        Get
            Return CInt(Val(txtRD.Text))
        End Get
        Set(ByVal Value As Integer)
            txtRD.Text = CStr(Value)
        End Set
    End Property
End Class

''' <summary>
''' One parameter row: name, editor, unit and range, and for the view styles a text the page
''' computes. CValue is the raw register value; the editor shows CValue / CNTScale.
''' </summary>
Public Class EditConfig_

    ''' <summary>
    ''' CEdit and CVTNum share 0 and CView and VType_CView share 1, so each pair is one value;
    ''' Arrange shows the track bar for CTrack, the text box for TextBox and the numeric box for
    ''' anything else, 0 and 1 included.
    ''' </summary>
    Public Enum CVType
        CEdit = 0
        CVTNum = 0
        CView = 1
        VType_CView = 1
        TextBox = 2
        CTrack = 3
    End Enum

    ''' <summary>
    ''' Raised after CValue changes, whether through the property or through a user edit in UserRaw;
    ''' a value equal to the current one raises nothing.
    ''' </summary>
    Public Event CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Const EditX As Integer = 150
    ' The designer's placeholder for CView: the view label stays hidden until the page sets a text.
    Private Const NoView As String = "CView"

    ''' <summary>
    ''' For example CValue 2305 with CNTScale 10 and CNumPoint 1 shows as 230.5.
    ''' </summary>
    Private _CValue As Long
    ''' <summary>
    ''' Must not be 0: the quotient in ShowValue becomes infinite or NaN, and CDec throws
    ''' OverflowException on it.
    ''' </summary>
    Private _CNTScale As Long = 1
    Private _CNumPoint As Double
    ''' <summary>
    ''' CNumMin and CNumMax are in shown units and may arrive in either order, as ShowValue and
    ''' UserValue take the smaller as the minimum.
    ''' </summary>
    Private _CNumMin As Double
    Private _CNumMax As Double = 100
    Private _CNumIncrement As Double = 1
    ''' <summary>
    ''' The track range is in raw units: ShowValue compares it with CValue itself, not with CValue /
    ''' CNTScale.
    ''' </summary>
    Private _CTrackMin As Double
    Private _CTrackMax As Double = 100
    Private _CUnit As String = ""
    Private _CView As String = NoView
    Private _CNumRightMove As Long
    Private _CRangeRightMove As Long
    Private _CViewStyle As CVType = CVType.CEdit
    ' Set while ShowValue fills the editors, so their change events are not taken as user input.
    Private Showing As Boolean

#Region "Properties"
    Public Property CName() As String
        Get
            Return Lbl_Name.Text
        End Get
        Set(ByVal value As String)
            Lbl_Name.Text = value
        End Set
    End Property

    Public Property CValue() As Long
        Get
            Return _CValue
        End Get
        Set(ByVal value As Long)
            ' ShowValue runs even for an equal value, and before the event, so handlers of
            ' CValueChange find the editors already refreshed.
            Dim Changed As Boolean = (value <> _CValue)
            _CValue = value
            ShowValue()
            If Changed Then RaiseEvent CValueChange(Me, System.EventArgs.Empty)
        End Set
    End Property

    Public Property CNTScale() As Long
        Get
            Return _CNTScale
        End Get
        Set(ByVal value As Long)
            ' Changes only what is shown; CValue stays the same and no CValueChange is raised.
            _CNTScale = value
            ShowValue()
        End Set
    End Property

    Public Property CNumPoint() As Double
        Get
            Return _CNumPoint
        End Get
        Set(ByVal value As Double)
            _CNumPoint = value
            ShowValue()
        End Set
    End Property

    Public Property CNumMin() As Double
        Get
            Return _CNumMin
        End Get
        Set(ByVal value As Double)
            _CNumMin = value
            ShowValue()
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return _CNumMax
        End Get
        Set(ByVal value As Double)
            _CNumMax = value
            ShowValue()
        End Set
    End Property

    Public Property CNumIncrement() As Double
        Get
            Return _CNumIncrement
        End Get
        Set(ByVal value As Double)
            _CNumIncrement = value
            ShowValue()
        End Set
    End Property

    Public Property CTrackMin() As Double
        Get
            Return _CTrackMin
        End Get
        Set(ByVal value As Double)
            _CTrackMin = value
            ShowValue()
        End Set
    End Property

    Public Property CTrackMax() As Double
        Get
            Return _CTrackMax
        End Get
        Set(ByVal value As Double)
            _CTrackMax = value
            ShowValue()
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return Lbl_Range.Text
        End Get
        Set(ByVal value As String)
            ' Only layout follows, since Lbl_View is placed from Lbl_Range's right edge.
            Lbl_Range.Text = value
            Arrange()
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return _CUnit
        End Get
        Set(ByVal value As String)
            _CUnit = value
            ShowValue()
        End Set
    End Property

    Public Property CView() As String
        Get
            Return _CView
        End Get
        Set(ByVal value As String)
            _CView = value
            Lbl_View.Text = value
            Arrange()
        End Set
    End Property

    Public Property CNumRightMove() As Long
        Get
            Return _CNumRightMove
        End Get
        Set(ByVal value As Long)
            _CNumRightMove = value
            Arrange()
        End Set
    End Property

    Public Property CRangeRightMove() As Long
        Get
            Return _CRangeRightMove
        End Get
        Set(ByVal value As Long)
            _CRangeRightMove = value
            Arrange()
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return _CViewStyle
        End Get
        Set(ByVal value As CVType)
            ' ShowValue, not only Arrange, because in CTrack style Lbl_Unit carries the value as
            ' well as the unit.
            _CViewStyle = value
            ShowValue()
        End Set
    End Property
#End Region

#Region "Private Define"
    Private Function ShownText() As String
        ' InvariantCulture keeps "." as the decimal point; CNumPoint 2 formats 2305 / 100 as
        ' "23.05".
        Return (_CValue / _CNTScale).ToString("F" & CInt(_CNumPoint), Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Puts CValue and the settings into all three editors. The editors keep it within their
    ''' range; CValue itself stays as set until the user changes it.
    ''' </summary>
    Private Sub ShowValue()
        Showing = True
        ' Minimum first: a new minimum above the old maximum lifts the maximum with it.
        Num_Value.Minimum = CDec(Math.Min(_CNumMin, _CNumMax))
        Num_Value.Maximum = CDec(Math.Max(_CNumMin, _CNumMax))
        Num_Value.DecimalPlaces = CInt(_CNumPoint)
        Num_Value.Increment = CDec(_CNumIncrement)
        ' NumericUpDown throws on a Value outside Minimum..Maximum, hence the clamp; with range
        ' 0..100 and scale 1, CValue 500 shows 100 while CValue stays 500.
        Num_Value.Value = Math.Min(Math.Max(CDec(_CValue / _CNTScale), Num_Value.Minimum), Num_Value.Maximum)
        ' Unlike the numeric box, the text box gets the unclamped text, such as "500" in that
        ' case.
        Txt_Value.Text = ShownText()
        Trk_Value.SetRange(CInt(Math.Min(_CTrackMin, _CTrackMax)), CInt(Math.Max(_CTrackMin, _CTrackMax)))
        ' TrackBar.Value also throws outside its range, so the raw value is clamped to it.
        Trk_Value.Value = CInt(Math.Min(Math.Max(_CValue, Trk_Value.Minimum), Trk_Value.Maximum))
        ' In CTrack style the label reads value then unit, e.g. "230.5V" for CUnit "V".
        Lbl_Unit.Text = IIf(_CViewStyle = CVType.CTrack, ShownText() & _CUnit, _CUnit)
        Showing = False
        Arrange()
    End Sub

    ''' <summary>
    ''' Shows one editor for the CViewStyle and lines the labels up from it: unit 4 pixels after the
    ''' editor, range 50 plus CRangeRightMove after it, view 20 after the range.
    ''' </summary>
    Private Sub Arrange()
        Dim Editor As Control
        If _CViewStyle = CVType.CTrack Then
            Editor = Trk_Value
        ElseIf _CViewStyle = CVType.TextBox Then
            Editor = Txt_Value
        Else
            Editor = Num_Value
        End If
        Num_Value.Visible = (Editor Is Num_Value)
        Txt_Value.Visible = (Editor Is Txt_Value)
        Trk_Value.Visible = (Editor Is Trk_Value)
        Editor.Left = EditX + _CNumRightMove
        Lbl_Unit.Left = Editor.Right + 4
        Lbl_Range.Left = Editor.Right + 50 + _CRangeRightMove
        Lbl_View.Left = Lbl_Range.Right + 20
        ' Shown only in CView style and only once the page has set a text other than the
        ' placeholder.
        Lbl_View.Visible = (_CViewStyle = CVType.CView AndAlso _CView <> NoView)
    End Sub

    ''' <summary>
    ''' A value the user entered, as shown: kept within CNumMin..CNumMax and turned into the raw value.
    ''' </summary>
    Private Sub UserValue(ByVal Shown As Double)
        ' A typed 150 with range 0..100 becomes 100, then 100 × CNTScale as the raw value.
        Shown = Math.Min(Math.Max(Shown, Math.Min(_CNumMin, _CNumMax)), Math.Max(_CNumMin, _CNumMax))
        ' Math.Round rounds halves to even: 0.25 shown with CNTScale 10 gives 2.5 and raw 2.
        UserRaw(CLng(Math.Round(Shown * _CNTScale)))
    End Sub

    Private Sub UserRaw(ByVal Raw As Long)
        ' Also returns when the raw value is unchanged, so when ValueChanged and TextChanged both
        ' report the same number only the first raises CValueChange.
        If Showing OrElse Raw = _CValue Then Return
        _CValue = Raw
        ' Only the track style needs a refresh here; with no ShowValue call, the editor being
        ' typed into is not rewritten mid-edit.
        If _CViewStyle = CVType.CTrack Then Lbl_Unit.Text = ShownText() & _CUnit
        RaiseEvent CValueChange(Me, System.EventArgs.Empty)
    End Sub

    Private Sub Num_Value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Num_Value.ValueChanged
        UserValue(Num_Value.Value)
    End Sub

    ' Typed text counts at once, so a write started before the editor loses focus still gets it.
    Private Sub Value_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Num_Value.TextChanged, Txt_Value.TextChanged
        ' Val reads the leading number and uses "." whatever the culture: "12abc" gives 12 and an
        ' empty box gives 0, which UserValue lifts to the minimum.
        UserValue(Val(CType(sender, Control).Text))
    End Sub

    Private Sub Txt_Value_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Value.Validated
        ' Rewrites the text from CValue once the box is left, so a typed "150" over a maximum of
        ' 100 (scale 1, no decimals) ends as "100".
        ShowValue()
    End Sub

    Private Sub Trk_Value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trk_Value.ValueChanged
        ' The track value is raw, so it goes to UserRaw unscaled and without the CNumMin..CNumMax
        ' clamp.
        UserRaw(Trk_Value.Value)
    End Sub
#End Region

End Class

Namespace UserControl

    ''' <summary>
    ''' One setting row: its name, a track bar (CBar, raw units) or a number box (CNumer, raw /
    ''' CNTScale with CNumPoint decimals), the value shown with its unit, and the range text.
    ''' CValue is the raw register value; editing the bar or the box changes it.
    ''' </summary>
    Public Class EditConfig_
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' CBar shows the track bar with ViewLabel beside it. CNumer shows the number box with
        ''' UnitLabel, because the box already displays the number; PlaceControls makes the choice.
        ''' </summary>
        Public Enum CVType
            CBar
            CNumer
        End Enum

        ''' <summary>
        ''' Works in raw register units: CValue is written to it unchanged, so CTrackMin and
        ''' CTrackMax are raw bounds.
        ''' </summary>
        Private WithEvents TrackBar1 As New TrackBar
        ''' <summary>
        ''' Shows raw / CNTScale, and its Minimum and Maximum are in shown units; with CNTScale 10
        ''' and CNumPoint 1, raw 55 appears as 5.5.
        ''' </summary>
        Private WithEvents NumericUpDown1 As New NumericUpDown
        Private NameLabel As New Label
        Private ViewLabel As New Label
        Private UnitLabel As New Label
        Private RangeLabel As New Label

        ''' <summary>
        ''' Assigned only after both controls have taken the new value, so a value that either
        ''' control rejects leaves it as it was.
        ''' </summary>
        Private _CValue As Long
        ''' <summary>
        ''' Starts at 1, so shown and raw values are equal until a scale is set.
        ''' </summary>
        Private _CNTScale As Integer = 1
        Private _CViewStyle As CVType = CVType.CBar
        Private _CNumRightMove As Long
        Private _CRangeRightMove As Long
        ''' <summary>
        ''' True while the CValue setter writes into the controls. Their ValueChanged handlers then
        ''' return instead of re-entering the setter from its first assignment, before
        ''' NumericUpDown1 and _CValue are updated.
        ''' </summary>
        Private Updating As Boolean

        ''' <summary>
        ''' The name label takes the first 200 pixels and PlaceControls lays out everything after
        ''' it; AutoSize is off so the bar keeps the 25-pixel height that SetBounds gives it.
        ''' </summary>
        Public Sub New()
            NameLabel.SetBounds(0, 6, 200, 18)
            TrackBar1.TickStyle = TickStyle.None
            TrackBar1.AutoSize = False
            ' Every control is added once, whichever style is in use; only their visibility
            ' changes later.
            For Each c As Control In New Control() {NameLabel, TrackBar1, NumericUpDown1, ViewLabel, UnitLabel, RangeLabel}
                c.Margin = New Padding(0)
                Controls.Add(c)
            Next
            ViewLabel.AutoSize = True
            UnitLabel.AutoSize = True
            RangeLabel.AutoSize = True
            Size = New Size(675, 29)
            PlaceControls()
        End Sub

        Public Property CName As String
            Get
                Return NameLabel.Text
            End Get
            Set(ByVal value As String)
                NameLabel.Text = value
            End Set
        End Property

        Public Property CRange As String
            Get
                Return RangeLabel.Text
            End Get
            Set(ByVal value As String)
                RangeLabel.Text = value
            End Set
        End Property

        Public Property CUnit As String
            Get
                Return UnitLabel.Text
            End Get
            Set(ByVal value As String)
                UnitLabel.Text = value
                ' The view text ends with the unit, so it is rebuilt here.
                ShowView()
            End Set
        End Property

        ''' <summary>The text beside the track bar that shows its value.</summary>
        Public Property CView As String
            Get
                Return ViewLabel.Text
            End Get
            Set(ByVal value As String)
                ViewLabel.Text = value
            End Set
        End Property

        ''' <summary>Raw register value; one outside the row's range throws.</summary>
        Public Property CValue As Long
            Get
                Return _CValue
            End Get
            Set(ByVal value As Long)
                Updating = True
                Try
                    ' Both controls must accept the value, including the hidden one: the bar
                    ' within CTrackMin..CTrackMax in raw units, and the box within
                    ' CNumMin..CNumMax after dividing by _CNTScale.
                    TrackBar1.Value = value
                    NumericUpDown1.Value = value / _CNTScale
                    _CValue = value
                Finally
                    ' Cleared even when a control throws, so later user edits still reach the
                    ' handlers.
                    Updating = False
                End Try
                ' Rebuilds the view text from the stored value.
                ShowView()
            End Set
        End Property

        ''' <summary>Shown value = raw value / CNTScale.</summary>
        Public Property CNTScale As Integer
            Get
                Return _CNTScale
            End Get
            Set(ByVal value As Integer)
                ' Neither rescales the box nor redraws the view, so set it before CValue.
                _CNTScale = value
            End Set
        End Property

        Public Property CNumMin As Double
            Get
                Return NumericUpDown1.Minimum
            End Get
            Set(ByVal value As Double)
                NumericUpDown1.Minimum = value
            End Set
        End Property

        Public Property CNumMax As Double
            Get
                Return NumericUpDown1.Maximum
            End Get
            Set(ByVal value As Double)
                NumericUpDown1.Maximum = value
            End Set
        End Property

        Public Property CNumIncrement As Double
            Get
                Return NumericUpDown1.Increment
            End Get
            Set(ByVal value As Double)
                NumericUpDown1.Increment = value
            End Set
        End Property

        ''' <summary>Decimals of the number box.</summary>
        Public Property CNumPoint As Double
            Get
                Return NumericUpDown1.DecimalPlaces
            End Get
            Set(ByVal value As Double)
                ' Also sets the decimals that ShowView formats with, even in CBar style.
                NumericUpDown1.DecimalPlaces = value
            End Set
        End Property

        Public Property CTrackMin As Double
            Get
                Return TrackBar1.Minimum
            End Get
            Set(ByVal value As Double)
                TrackBar1.Minimum = value
            End Set
        End Property

        Public Property CTrackMax As Double
            Get
                Return TrackBar1.Maximum
            End Get
            Set(ByVal value As Double)
                TrackBar1.Maximum = value
            End Set
        End Property

        ''' <summary>Moves the bar or box (and the value beside it) right by this many pixels.</summary>
        Public Property CNumRightMove As Long
            Get
                Return _CNumRightMove
            End Get
            Set(ByVal value As Long)
                _CNumRightMove = value
                PlaceControls()
            End Set
        End Property

        ''' <summary>Moves the range text right by this many pixels.</summary>
        Public Property CRangeRightMove As Long
            Get
                Return _CRangeRightMove
            End Get
            Set(ByVal value As Long)
                _CRangeRightMove = value
                PlaceControls()
            End Set
        End Property

        Public Property CViewStyle As CVType
            Get
                Return _CViewStyle
            End Get
            Set(ByVal value As CVType)
                _CViewStyle = value
                PlaceControls()
            End Set
        End Property

        ''' <summary>
        ''' Both control sets are placed on every call and only their visibility differs. With
        ''' CNumRightMove 20, x is 220: bar and box at 220, the view label at 465, the unit at 345
        ''' and the range at 540 + CRangeRightMove.
        ''' </summary>
        Private Sub PlaceControls()
            Dim x As Integer = 200 + _CNumRightMove
            TrackBar1.Visible = (_CViewStyle = CVType.CBar)
            ViewLabel.Visible = TrackBar1.Visible
            NumericUpDown1.Visible = Not TrackBar1.Visible
            UnitLabel.Visible = NumericUpDown1.Visible
            TrackBar1.SetBounds(x, 2, 240, 25)
            ViewLabel.Location = New Point(x + 245, 6)
            NumericUpDown1.SetBounds(x, 3, 120, 22)
            UnitLabel.Location = New Point(x + 125, 6)
            RangeLabel.Location = New Point(x + 320 + _CRangeRightMove, 6)
        End Sub

        Private Sub ShowView()
            ' Raw 2205 with scale 10 and one decimal gives "220.5" followed by the unit text. With
            ' no decimals the pattern is "0.", and TrimEnd removes any trailing point.
            ViewLabel.Text = Format(_CValue / _CNTScale, "0." & New String("0"c, NumericUpDown1.DecimalPlaces)).TrimEnd(".") & UnitLabel.Text
        End Sub

        Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar1.ValueChanged
            If Updating Then Return
            ' Bar positions are raw values, so this moves the box to value / CNTScale and redraws
            ' the view.
            CValue = TrackBar1.Value
        End Sub

        Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown1.ValueChanged
            If Updating Then Return
            ' Shown value times scale, rounded by CLng: with scale 10, 5.5 becomes 55, and the
            ' setter then puts 5.5 back into the box under Updating.
            CValue = CLng(NumericUpDown1.Value * _CNTScale)
        End Sub

    End Class

End Namespace

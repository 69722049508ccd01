''' <summary>
''' One settings row: caption, a numeric box showing the raw value CValue / CNTScale with CNumPoint
''' decimals (limited to CNumMin..CNumMax, stepping CNumIncrement), the unit, a track bar over the
''' raw range CTrackMin..CTrackMax, the range text and the view text CView. Every change of CValue,
''' from the owner or the user, raises CValueChange after CView is refreshed, so the owner may
''' overwrite CView in its handler.
''' </summary>
Public Class EditConfig_
    Inherits UserControl

    ''' <summary>
    ''' Chooses how ShowView writes the view text: a scaled number with its unit, or DisplayTime_sec
    ''' of the raw value.
    ''' </summary>
    Enum CVType
        正常显示
        显示时间
    End Enum

    ''' <summary>
    ''' Raised on every assignment of CValue, even when the value is unchanged, so handlers must
    ''' tolerate repeats.
    ''' </summary>
    Public Event CValueChange(ByVal sender As Object, ByVal e As EventArgs)

    Private ReadOnly LblName As New Label With {.Location = New Point(0, 7), .Size = New Size(150, 16)}
    Private ReadOnly NumValue As New NumericUpDown With {.Location = New Point(165, 3), .Width = 75}
    Private ReadOnly LblUnit As New Label With {.Location = New Point(242, 7), .Size = New Size(40, 16)}
    Private ReadOnly TrkValue As New TrackBar With {.Location = New Point(285, 0), .Size = New Size(200, 29), .AutoSize = False, .TickStyle = TickStyle.None}
    Private ReadOnly LblRange As New Label With {.Location = New Point(490, 7), .Size = New Size(90, 16)}
    Private ReadOnly LblView As New Label With {.Location = New Point(590, 7), .Size = New Size(115, 16), .ForeColor = Color.Blue}

    Private m_Value As Long
    ''' <summary>
    ''' A scale of 1 shows the raw value unchanged in the numeric box.
    ''' </summary>
    Private m_Scale As Long = 1
    Private m_Style As CVType
    Private m_NumRightMove As Long
    Private m_RangeRightMove As Long
    ''' <summary>Set while the control moves its own boxes, so their events don't echo back.</summary>
    Private Updating As Boolean

    Public Sub New()
        Controls.AddRange(New Control() {LblName, NumValue, LblUnit, TrkValue, LblRange, LblView})
        Size = New Size(689, 29)
        AddHandler NumValue.ValueChanged, AddressOf NumValue_ValueChanged
        AddHandler TrkValue.ValueChanged, AddressOf TrkValue_ValueChanged
    End Sub

    Public Property CName() As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
        End Set
    End Property

    Public Property CValue() As Long
        Get
            Return m_Value
        End Get
        Set(ByVal value As Long)
            ' The stored raw value is not clamped; only what the two boxes show is.
            m_Value = value
            Updating = True
            ' NumericUpDown.Value throws outside Minimum..Maximum, hence the clamp; with scale 10
            ' the raw value 235 shows as 23.5.
            NumValue.Value = Math.Min(NumValue.Maximum, Math.Max(NumValue.Minimum, CDec(value) / m_Scale))
            ' TrackBar.Value also throws outside its range; here the raw value is clamped to the
            ' bar's range without scaling.
            TrkValue.Value = Math.Min(TrkValue.Maximum, Math.Max(TrkValue.Minimum, value))
            Updating = False
            ShowView()
            RaiseEvent CValueChange(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property CNTScale() As Long
        Get
            Return m_Scale
        End Get
        Set(ByVal value As Long)
            ' A scale of zero or below is stored as 1, so the divisions in CValue and ShowView
            ' never divide by zero.
            m_Scale = Math.Max(1, value)
        End Set
    End Property

    Public Property CNumPoint() As Double
        Get
            Return NumValue.DecimalPlaces
        End Get
        Set(ByVal value As Double)
            NumValue.DecimalPlaces = value
        End Set
    End Property

    Public Property CNumMin() As Double
        Get
            Return NumValue.Minimum
        End Get
        Set(ByVal value As Double)
            ' Raising Minimum above the current box value makes NumericUpDown move its value,
            ' which raises ValueChanged and so reaches CValue; set the limits before CValue.
            NumValue.Minimum = value
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return NumValue.Maximum
        End Get
        Set(ByVal value As Double)
            NumValue.Maximum = value
        End Set
    End Property

    Public Property CNumIncrement() As Double
        Get
            Return NumValue.Increment
        End Get
        Set(ByVal value As Double)
            NumValue.Increment = value
        End Set
    End Property

    Public Property CTrackMin() As Double
        Get
            Return TrkValue.Minimum
        End Get
        Set(ByVal value As Double)
            TrkValue.Minimum = value
        End Set
    End Property

    Public Property CTrackMax() As Double
        Get
            Return TrkValue.Maximum
        End Get
        Set(ByVal value As Double)
            TrkValue.Maximum = value
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return LblRange.Text
        End Get
        Set(ByVal value As String)
            LblRange.Text = value
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return LblUnit.Text
        End Get
        Set(ByVal value As String)
            LblUnit.Text = value
            ' The view text ends with the unit, so it is rebuilt when the unit changes.
            ShowView()
        End Set
    End Property

    Public Property CView() As String
        Get
            Return LblView.Text
        End Get
        Set(ByVal value As String)
            LblView.Text = value
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return m_Style
        End Get
        Set(ByVal value As CVType)
            m_Style = value
            ' Switching style redraws the view at once from the stored raw value.
            ShowView()
        End Set
    End Property

    ''' <summary>Moves the numeric box and its unit right by this many pixels.</summary>
    Public Property CNumRightMove() As Long
        Get
            Return m_NumRightMove
        End Get
        Set(ByVal value As Long)
            ' Moves by the difference from the previous setting, so setting 10 and then 25 shifts
            ' the box 10 and then 15, ending 25 pixels from its start.
            NumValue.Left += value - m_NumRightMove
            LblUnit.Left += value - m_NumRightMove
            m_NumRightMove = value
        End Set
    End Property

    ''' <summary>Moves the range text right by this many pixels.</summary>
    Public Property CRangeRightMove() As Long
        Get
            Return m_RangeRightMove
        End Get
        Set(ByVal value As Long)
            ' Same difference rule as CNumRightMove, so repeated settings don't add up.
            LblRange.Left += value - m_RangeRightMove
            m_RangeRightMove = value
        End Set
    End Property

    Private Sub ShowView()
        If m_Style = CVType.显示时间 Then
            ' In this style the scale, decimals and unit are ignored.
            LblView.Text = DisplayTime_sec(m_Value)
        Else
            ' Raw 235, scale 10, one decimal: format "0.0" gives "23.5", then the unit follows;
            ' with no decimals TrimEnd drops any trailing point, e.g. 240 gives "24".
            LblView.Text = Format(m_Value / m_Scale, "0." & New String("0"c, NumValue.DecimalPlaces)).TrimEnd(".") & LblUnit.Text
        End If
    End Sub

    Private Sub NumValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Converts back to raw units, e.g. 23.5 × 10 = 235; the call goes through the setter,
        ' whose Updating guard keeps the boxes from firing again.
        If Not Updating Then CValue = CLng(NumValue.Value * m_Scale)
    End Sub

    Private Sub TrkValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The track bar already works in raw units, so no scale is applied.
        If Not Updating Then CValue = TrkValue.Value
    End Sub

End Class

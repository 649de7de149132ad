''' <summary>
''' Draws a thermometer: the level panel pnlVal slides inside the tube pnlTherm. The start values
''' come from label text through Val, which gives 0 for text that is not a number. SetVal clamps the
''' value to the range, then sets the level's top to the share of the tube above it. For example,
''' min 0, max 100, value 25 and height 200 give top 150. The MinValue and MaxValue setters do not
''' move the level, so set them before Value.
''' </summary>
Public Class ctlUctTherm


    Private fMin As Single
    Private fMax As Single
    Private fVal As Single


    Public Sub New()
        'Create the control, initialize form elements.
        InitializeComponent()
        fMin = CSng(Val(lblGaugeBottom.Text))
        fMax = CSng(Val(lblGaugeTop.Text))
        fVal = CSng(Val(lblMidLower.Text))

    End Sub

    Private Sub SetVal()
        ' The level's top edge moves down the tube from MaxValue (top) to MinValue (bottom).
        Dim fShare As Single = 0
        If fMax <> fMin Then fShare = (fMax - Math.Min(fMax, Math.Max(fMin, fVal))) / (fMax - fMin)
        pnlVal.Top = CInt(fShare * pnlTherm.ClientSize.Height)
    End Sub


    Public Property MinValue() As Single
        Get
            Return fMin
        End Get
        Set(ByVal value As Single)
            fMin = value
        End Set

    End Property

    Public Property MaxValue() As Single
        Get
            Return fMax
        End Get
        Set(ByVal value As Single)
            fMax = value
        End Set
    End Property

    Public Property Value() As Single
        Get
            Return fVal
        End Get
        Set(ByVal value As Single)
            fVal = value
            SetVal()
        End Set
    End Property


End Class

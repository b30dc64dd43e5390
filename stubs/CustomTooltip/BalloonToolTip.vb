' Stand-in for the CustomTooltip library's BalloonToolTip: the members the forms use, on
' WinForms' ToolTip shown as a balloon.
Namespace CustomTooltip

	''' <summary>Shows the text given by SetBalloonText when the pointer rests on the control.</summary>
	Public Class BalloonToolTip
		Inherits ToolTip

		Public Enum BalloonIcons
			None = ToolTipIcon.None
			Info = ToolTipIcon.Info
		End Enum

		Public Sub New()
			MyBase.New()
			Me.IsBalloon = True
		End Sub

		Public Property Icon() As BalloonIcons
			Get
				Return CType(Me.ToolTipIcon, BalloonIcons)
			End Get
			Set(ByVal value As BalloonIcons)
				Me.ToolTipIcon = CType(value, ToolTipIcon)
			End Set
		End Property

		Public Property Title() As String
			Get
				Return Me.ToolTipTitle
			End Get
			Set(ByVal value As String)
				Me.ToolTipTitle = value
			End Set
		End Property

		''' <summary>Milliseconds the pointer must rest before the balloon shows.</summary>
		Public Property Initial() As Integer
			Get
				Return Me.InitialDelay
			End Get
			Set(ByVal value As Integer)
				Me.InitialDelay = value
			End Set
		End Property

		Public Sub SetBalloonText(ByVal pControl As Control, ByVal pText As String)
			Me.SetToolTip(pControl, pText)
		End Sub

	End Class

End Namespace

Imports System.Drawing.Drawing2D

''' <summary>
''' Panel with rounded corners: BorderRadius is the radius of each corner, in pixels.
''' </summary>
Public Class MGRoundPanel
	Inherits System.Windows.Forms.Panel

	Private _BorderRadius As Integer
	<System.ComponentModel.Category("MGRoundPanel"), _
	System.ComponentModel.DefaultValue(0)> _
	Public Property BorderRadius() As Integer
		Get
			Return _BorderRadius
		End Get
		Set(ByVal Value As Integer)
			_BorderRadius = Value
			AjustarRegion()
		End Set
	End Property

	Protected Overrides Sub OnResize(ByVal eventargs As System.EventArgs)
		MyBase.OnResize(eventargs)
		AjustarRegion()
	End Sub

	''' <summary>
	''' Clips the panel to a rounded rectangle. The corner diameter is at most the smaller side.
	''' </summary>
	Private Sub AjustarRegion()
		Dim d As Integer = Math.Min(_BorderRadius * 2, Math.Min(Me.Width, Me.Height))
		If d <= 0 Then
			Me.Region = Nothing
			Return
		End If
		Dim contorno As New GraphicsPath
		contorno.AddArc(0, 0, d, d, 180, 90)
		contorno.AddArc(Me.Width - d, 0, d, d, 270, 90)
		contorno.AddArc(Me.Width - d, Me.Height - d, d, d, 0, 90)
		contorno.AddArc(0, Me.Height - d, d, d, 90, 90)
		contorno.CloseFigure()
		Me.Region = New Region(contorno)
	End Sub

End Class

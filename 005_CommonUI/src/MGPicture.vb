''' <summary>
''' Picture frame: Imagen is shown whole, scaled to fit and centred, on the BackColor.
''' </summary>
Public Class MGPicture
	Inherits System.Windows.Forms.PictureBox

	Public Sub New()
		MyBase.New()
		Me.SizeMode = PictureBoxSizeMode.Zoom
	End Sub

	<System.ComponentModel.Category("MGPicture"), _
	System.ComponentModel.DefaultValue(GetType(Image), Nothing)> _
	Public Property Imagen() As Image
		Get
			Return Me.Image
		End Get
		Set(ByVal Value As Image)
			Me.Image = Value
		End Set
	End Property

End Class

''' <summary>
''' One advert of the main screen's rotator: its title and picture.
''' </summary>
Public Class AdImage

    Public Property Title As String
    Public Property Image As Image

    Public Sub New(title As String, image As Image)
        Me.Title = title
        Me.Image = image
    End Sub

End Class

''' <summary>
''' Asks for the chart title; the caller reads TextBoxTitle after OK.
''' </summary>
Public Class TitleInput

End Class

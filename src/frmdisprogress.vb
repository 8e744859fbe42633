''' <summary>
''' Declares the frmdisprogress class with an empty body.
''' </summary>
Public Class frmdisprogress

End Class

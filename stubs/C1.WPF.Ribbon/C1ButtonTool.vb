' Stand-in for the C1.WPF.Ribbon library, which no registry here serves: a plain WPF button
' whose Label is the text it shows.
Public Class C1ButtonTool
    Inherits Button

    Public Property Label As String
        Get
            Return CStr(Content)
        End Get
        Set(value As String)
            Content = value
        End Set
    End Property
End Class

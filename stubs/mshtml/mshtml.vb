' Stand-in for the mshtml interop assembly: only the interfaces and members that src/ calls.
' Under Mono, WebBrowser documents are none of these, so casts to them give Nothing.

Namespace mshtml

    Public Interface HTMLDocument
        ReadOnly Property body As IHTMLElement
        ReadOnly Property parentWindow As IHTMLWindow2
        ReadOnly Property URLUnencoded As String
    End Interface

    Public Interface IHTMLElement
        ReadOnly Property style As IHTMLStyle
    End Interface

    Public Interface IHTMLStyle
        Property backgroundColor As Object
    End Interface

    Public Interface IHTMLWindow2
        ReadOnly Property location As IHTMLLocation
        ReadOnly Property screen As Object
    End Interface

    Public Interface IHTMLLocation
        Property hash As String
    End Interface

    Public Interface IHTMLScreen2
        ReadOnly Property deviceXDPI As Integer
    End Interface

End Namespace

' Stand-in for the event interface of the Internet Explorer browser control (SHDocVw), which
' cannot be had here. The registration window only declares a variable of this type.
Namespace SHDocVw

    Public Interface DWebBrowserEvents_Event
    End Interface

End Namespace

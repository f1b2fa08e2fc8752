' Declares two handler signatures: one taking a string, the other an integer key value and a shift
' flag.
Partial Class HyokaInputf011
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub puEvtGetFocusEventHandler(ByVal psQnm As String)
    Public Delegate Sub puEvtKeyDownEventHandler(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
End Class

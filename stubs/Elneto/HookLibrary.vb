' Stand-in for the host's HookLibrary: the keystroke that a hotkey is made of.
Namespace HookLibrary

    Public Class KeyStroke
        Public Property Key As Keys
        Public Property Ctrl As Boolean
        Public Property Shift As Boolean
        Public Property Alt As Boolean

        ' True when both name the same key with the same modifiers.
        Public Function IsMatch(other As KeyStroke) As Boolean
            Return other IsNot Nothing AndAlso Key = other.Key AndAlso Ctrl = other.Ctrl AndAlso
                Shift = other.Shift AndAlso Alt = other.Alt
        End Function
    End Class

End Namespace

' Stand-in for the COM Scripting Runtime's Scripting.Dictionary, which has no COM to come from
' here. Only the members formAdvanced calls, handed on to a .NET dictionary.
Namespace Global.Scripting

    Public Class Dictionary
        Private ReadOnly items As New System.Collections.Generic.Dictionary(Of Object, Object)

        Public Function Exists(ByVal key As Object) As Boolean
            Return items.ContainsKey(key)
        End Function

        ''' <summary>
        ''' Throws ArgumentException when the key is already there, as the COM dictionary raises an
        ''' error.
        ''' </summary>
        Public Sub Add(ByVal key As Object, ByVal item As Object)
            items.Add(key, item)
        End Sub
    End Class

End Namespace

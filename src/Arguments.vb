Namespace CommandLine.Utility
    ''' <summary>
    ''' Command-line options by name, not case-sensitive. Element 0 of the array is the program
    ''' path and is skipped. An option starts with '/', '-' or '--'; its value follows after a
    ''' space, ':' or '=' (only the first ':' or '=' splits). An option without a value reads as
    ''' "", one not given as Nothing.
    ''' </summary>
    Public Class Arguments
        Private ReadOnly Parameters As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal Args As String())
            Dim WaitingName As String = Nothing
            For i As Integer = 1 To Args.Length - 1
                Dim Part As String = Args(i)
                If Part.StartsWith("/") Or Part.StartsWith("-") Then
                    Dim Name As String = Part.Substring(If(Part.StartsWith("--"), 2, 1))
                    Dim SplitAt As Integer = Name.IndexOfAny(New Char() {":"c, "="c})
                    If SplitAt >= 0 Then
                        Parameters(Name.Substring(0, SplitAt)) = Name.Substring(SplitAt + 1)
                        WaitingName = Nothing
                    Else
                        Parameters(Name) = ""
                        WaitingName = Name
                    End If
                ElseIf WaitingName IsNot Nothing Then
                    Parameters(WaitingName) = Part
                    WaitingName = Nothing
                End If
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal Name As String) As String
            Get
                Dim Value As String = Nothing
                Parameters.TryGetValue(Name, Value)
                Return Value
            End Get
        End Property
    End Class
End Namespace

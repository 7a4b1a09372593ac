' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString (the VB6 compatibility
' library, not served by any registry here): only the members that src/Abili.vb calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FixedLengthString
        Private ReadOnly pLunghezza As Integer
        Private pValore As String

        Public Sub New(ByVal MaxChars As Integer)
            pLunghezza = MaxChars
            Value = ""
        End Sub

        ''' <summary>Always exactly MaxChars characters: padded with spaces, or cut when longer.</summary>
        Public Property Value() As String
            Get
                Return pValore
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                If value.Length > pLunghezza Then
                    pValore = value.Substring(0, pLunghezza)
                Else
                    pValore = value.PadRight(pLunghezza)
                End If
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return pValore
        End Function
    End Class

End Namespace

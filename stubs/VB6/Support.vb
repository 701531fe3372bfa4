' Stand-in for the VB6 compatibility library's Support module (Microsoft.VisualBasic.Compatibility.VB6),
' which can't be had here. Only what haridan calls, written from its callers.
Public Module Support

    ''' <summary>The text the combo shows for the item at Index.</summary>
    Public Function GetItemString(ByVal LB As ComboBox, ByVal Index As Integer) As String
        Return LB.GetItemText(LB.Items(Index))
    End Function

    ''' <summary>
    ''' As VB6 did: numeric text is formatted as a number, so "12345.6" with "##,##0" gives "12,346";
    ''' other text comes back as it is.
    ''' </summary>
    Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
        If IsNumeric(Expression) Then Return CDbl(Expression).ToString(Style)
        Return CStr(Expression)
    End Function
End Module

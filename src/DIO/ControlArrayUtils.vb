' Collects the direct child controls of a container whose names are a prefix, an optional
' separator and a digit-only suffix, and returns them in an array indexed by that suffix.
' getControlArray first scans for the highest suffix, then asks getControlFromName for each index
' from zero up to it, with IsInteger deciding which suffixes count in both passes. Names match
' without regard to case, and missing indexes leave Nothing in their slots.
Namespace DIO
Public Class ControlArrayUtils

    Public Shared Function getControlArray(ByVal frm As Control, ByVal controlName As String, Optional ByVal separator As String = "") As Array
        Dim arrControlArray As New ArrayList
        Dim controlType As Type = GetType(Control)
        Dim c As Control
        Dim index As Int16
        Dim tmpControlName As String
        ' -1 means no matching name was seen, and an empty array is returned.
        Dim m As Int16 = -1
        Dim ctrl As Control
        Dim i As Int16

        For Each c In frm.Controls
            index = c.Name.ToLower.IndexOf(controlName.ToLower & separator)
            If index = 0 Then 'name starts with controlname+separator
                tmpControlName = c.Name.Substring(controlName.Length + separator.Length)
                ' Digits only, so "Label1a" is skipped. A suffix such as "01" counts as 1.
                If IsInteger(tmpControlName) Then
                    If Val(tmpControlName) > m Then m = Val(tmpControlName)
                End If
            End If
        Next 'c

        'if control array found
        If m > -1 Then
            ' With Button0 and Button2 present, the array has three slots and the middle one is
            ' Nothing.
            For i = 0 To m
                ctrl = getControlFromName(frm, controlName, i, separator)
                If ctrl IsNot Nothing Then controlType = ctrl.GetType
                arrControlArray.Add(ctrl)
            Next
        End If

        Return arrControlArray.ToArray(controlType)
    End Function


    Private Shared Function getControlFromName(ByRef frm As Control, ByVal controlName As String, ByVal index As Int16, ByVal separator As String) As Control
        controlName &= separator
        For Each c As Control In frm.Controls
            ' Case-insensitive, to agree with the lowercased prefix scan; the suffix is compared by
            ' value, as in that scan.
            If c.Name.ToLower.IndexOf(controlName.ToLower) = 0 AndAlso IsInteger(c.Name.Substring(controlName.Length)) AndAlso Val(c.Name.Substring(controlName.Length)) = index Then
                Return c
            End If
        Next
        Return Nothing
    End Function

    Private Shared Function IsInteger(ByVal Value As String) As Boolean
        If Value = "" Then Return False

        For Each ch As Char In Value
            If Not Char.IsDigit(ch) Then Return False
        Next
        Return True
    End Function

End Class
End Namespace

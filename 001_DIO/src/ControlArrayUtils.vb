''' <summary>
''' Stands in for a control array: gathers the form's controls named prefix &amp; number &amp; suffix.
''' </summary>
Module ControlArrayUtils

    ''' <summary>
    ''' Returns the controls named prefix &amp; number &amp; suffix, each at the index of its number, in an
    ''' array of the controls' own type (so that it can be assigned to a PictureBox() or TextBox()).
    ''' </summary>
    Public Function getControlArray(ByVal frm As Form, ByVal prefix As String, ByVal suffix As String) As Control()
        Dim found As New Dictionary(Of Integer, Control)
        Dim number As String
        For Each ctl As Control In frm.Controls
            If ctl.Name.Length > prefix.Length + suffix.Length AndAlso ctl.Name.StartsWith(prefix) AndAlso ctl.Name.EndsWith(suffix) Then
                number = ctl.Name.Substring(prefix.Length, ctl.Name.Length - prefix.Length - suffix.Length)
                If number.All(AddressOf Char.IsDigit) Then found(CInt(number)) = ctl
            End If
        Next
        If found.Count = 0 Then Return New Control() {}
        Dim result() As Control = Array.CreateInstance(found.Values.First.GetType(), found.Keys.Max + 1)
        For Each pair In found
            result(pair.Key) = pair.Value
        Next
        Return result
    End Function

End Module

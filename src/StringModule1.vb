''' <summary>
''' Offers small string helpers in the style of classic Basic. Field lookup and counting split on a
''' separator, with 1-based field numbers; when the separator is absent, the lookup gives an empty
''' string and the count gives 0. Shuffling moves one randomly chosen character at a time from the
''' input into the result, using a Random shared by the whole module. The integer check needs a
''' numeric string with no dot, slash or comma and no leading "0", so "0" itself fails. Left1 and
''' Right1 keep the first or last i characters.
''' </summary>
Module StringModule1
    Private ran As New Random()
    Function NthField(ByVal o As String, ByVal s As String, ByVal n As Integer) As String
        Dim fields() As String
        Dim r As String

        fields = Split(o, s)
        If InStr(o, s) = 0 Then Return ("")
        r = fields(n - 1)
        Return r
    End Function
    Function CountFields(ByVal o As String, ByVal s As String) As String
        If InStr(o, s) = 0 Then Return 0
        Dim arr() As String = Split(o, s)
        Dim c As Integer = arr.Length
        Return c
    End Function
    Function ShuffleString(ByVal input As String) As String
        Dim shuffled As String = ""

        While input.Length > 0
            Dim position As Integer = ran.Next(0, input.Length)
            shuffled = shuffled & input.Substring(position, 1)
            input = input.Remove(position, 1)
        End While

        Return shuffled
    End Function
    Function IsInteger(ByVal t As String) As Boolean
        Dim dot As String = "."
        Dim slash As String = "/"
        Dim comma As String = ","

        If Mid(t, 1, 1) <> "0" And IsNumeric(t) = True And t.Contains(dot) = False And t.Contains(slash) = False And t.Contains(comma) = False Then
            Return True
        Else
            Return False
        End If
    End Function
    Function Left1(ByVal t As String, ByVal i As Integer) As String
        Dim ts As String
        ts = t.Remove(i, Len(t) - i)
        Return ts
    End Function
    Function Right1(ByVal t As String, ByVal i As Integer) As String
        Dim ts As String
        ts = t.Remove(0, Len(t) - i)
        Return ts
    End Function

End Module

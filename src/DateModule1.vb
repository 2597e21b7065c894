''' <summary>
''' Returns the current local date and time moved by n days, backward when n is negative.
''' </summary>
Module DateModule1
    Function NthDay(ByVal n As Integer) As Date
        NthDay = Now.AddDays(n)
    End Function
End Module

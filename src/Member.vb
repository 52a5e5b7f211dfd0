Public Class Member

    Dim price As Double
    Dim ddate As DateTime

    Public Function load(ByVal pPrice As Double, ByVal pDate As DateTime)
        price = pPrice
        ddate = pDate
    End Function

    ''' <summary>
    ''' Copies both fields from Other; if Other is Nothing the call throws before either field changes.
    ''' </summary>
    Public Function setEqualTo(ByVal Other As Member)
        price = Other.getPrice
        ddate = Other.getDate
    End Function


    Public Function getPrice() As Double
        Return price
    End Function
    Public Function getDate() As DateTime
        Return ddate
    End Function

    Public Function TwoString() As String
        Return (price & " " & ddate)
    End Function
End Class

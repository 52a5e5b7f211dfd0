Public Class Member

    Dim price As Double
    Dim ddate As DateTime

    Public Function load(ByVal str1 As Double, ByVal str2 As DateTime)
        price = str1
        ddate = str2
    End Function

    ''' <summary>
    ''' Copies both fields from xxx; if xxx is Nothing the call throws before either field changes.
    ''' </summary>
    Public Function setEqualTo(ByVal xxx As Member)
        price = xxx.getPrice
        ddate = xxx.getDate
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

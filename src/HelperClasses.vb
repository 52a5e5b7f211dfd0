Option Explicit On

Module HelperClasses

    ' --------------------------------------------------------
    ' SECTOR CLASS
    '
    ' some data structures for sectors, can be expanded as needed
    ' --------------------------------------------------------
    Public Class Sector
        Public Name As String
        ''' <summary>
        ''' Symbols starts as Nothing, so a Collection must be assigned before symbols are added.
        ''' </summary>
        Public Symbols As Collection
    End Class

    ' --------------------------------------------------------
    ' TRADE 2 CLASS
    '
    ' some data structures for 2
    ' --------------------------------------------------------
    Public Class Trade2
        Private shares As Integer
        Private BuyPrice As Double
        Private DaysHeld As Integer
        Private DaysToHold As Integer
        Private symbol As String
        Private ID As String

        Public Function initialize()
            ' ID is left as it was, so a reused object keeps its old ID until Buy.
            BuyPrice = 0
            shares = 0
            symbol = ""
            DaysToHold = 0
            DaysHeld = 0
        End Function

        Public Function Buy(ByVal pBuyPrice As Double, ByVal pShares As Integer, ByVal pSymbol As String, ByVal pDaysToHold As Integer, ByVal pID As String)
            symbol = pSymbol
            ID = pID
            BuyPrice = pBuyPrice
            shares = pShares
            DaysHeld = 0
            DaysToHold = pDaysToHold
        End Function

        Public Function GetID() As String
            GetID = ID
        End Function

        Public Function getShares() As Integer
            getShares = shares
        End Function

        Public Function setEqualTo(ByVal Other As Trade2)
            BuyPrice = Other.getBuy()
            shares = Other.getShares()
            symbol = Other.symbol
            ID = Other.ID
            DaysToHold = Other.DaysToHold
            DaysHeld = Other.DaysHeld
        End Function

        Public Function Bump()
            DaysHeld = DaysHeld + 1
            ' Nothing stops at zero: DaysToHold goes negative once the trade is bumped past its
            ' hold period.
            DaysToHold = DaysToHold - 1
        End Function

        Public Function getChange(ByVal SellPrice As Double) As Double
            ' The change is per share, not times shares: bought at 10 and sold at 12.5 gives 2.5.
            getChange = SellPrice - BuyPrice
        End Function

        Public Function getDaysToHold() As Integer
            getDaysToHold = DaysToHold
        End Function

        Public Function getDaysHeld() As Integer
            getDaysHeld = DaysHeld
        End Function

        Public Function getBuy() As Double
            getBuy = BuyPrice
        End Function


        Public Function getSymbol() As String
            getSymbol = symbol
        End Function


    End Class

    ' --------------------------------------------------------
    ' TRADE2 LINKED LIST CLASS
    '
    ' Linked list data structures for trades, added to make access
    ' to trades easier (random primarily). Need to be updated
    ' when more members called/added in Trade2 class. Make sure 
    ' to set boundary on DIM number below.
    ' --------------------------------------------------------
    Public Class Trade2LinkedList

        Public ar(20000) As Trade2
        Private amount As Integer
        Private head As Integer
        Private base As Integer

        Public Function initialize()

            ' Trades live in ar(1) to ar(head), and ar(0) is never filled. Call this first,
            ' because Bump and printinfo loop from base and ar(0) is Nothing.
            head = 0
            base = 1
            amount = -1

        End Function

        Public Function ADD(ByVal m1 As Trade2)

            head = head + 1
            ' A fresh object holds a copy, so the caller may reuse m1. ar has slots up to 20000,
            ' which caps the list at 20000 trades.
            ar(head) = New Trade2
            ar(head).setEqualTo(m1)
            ' amount is one less than the number of trades: empty gives -1 and one trade gives 0.
            ' Use head - base + 1 for a count.
            amount = head - base

        End Function

        Public Function Bump()

            Dim kk As Integer

            For kk = base To head
                ar(kk).Bump()
            Next

        End Function

        Public Function Remove(ByVal Index As Integer) As Trade2


            Dim holder As New Trade2
            Dim i As Integer

            ' Copy the trade out before the shift overwrites its slot. Index must lie between base
            ' and head.
            holder.setEqualTo(ar(Index))

            ' Later trades move down by value, and the old last slot keeps a duplicate until the
            ' next ADD replaces it. Example: with head 3, Remove(2) sets ar(2) to the old ar(3)
            ' and head to 2.
            For i = Index To head - 1
                ar(i).setEqualTo(ar(i + 1))
            Next

            head = head - 1
            amount = head - base
            Remove = holder

        End Function

        Public Function getHead() As Integer

            getHead = head

        End Function

        Public Function getBase() As Integer

            getBase = base

        End Function

        Public Function getAmount() As Integer
            getAmount = amount
        End Function

        Public Function getDaysHeld(ByVal Index As Integer) As Integer

            getDaysHeld = ar(Index).getDaysHeld()

        End Function

        Public Function printinfo() As String

            Dim pstr As String
            Dim i As Integer

            pstr = ""

            For i = base To head
                ' There is one tab-split line per trade: index, shares@price, symbol, DH days held
                ' and DTH days left. An empty list gives "".
                pstr = pstr + CStr(i) + vbTab + CStr(ar(i).getShares) + "@" + CStr(FormatCurrency(ar(i).getBuy)) + vbTab + ar(i).getSymbol() + vbTab + "DH:" + CStr(ar(i).getDaysHeld()) + vbTab + "DTH:" + CStr(ar(i).getDaysToHold()) + vbCrLf

            Next

            printinfo = pstr

        End Function

    End Class

    ' --------------------------------------------------------
    ' STOKEN  CLASS
    '
    ' a strong tokeninzer object
    ' --------------------------------------------------------
    Public Class Stoken
        Private str1 As String
        Private total As Integer
        Private tokens(50) As String

        Public Sub New()
            MyBase.New()

        End Sub

        ' load the string and divide it's length by the divisor 1
        Public Function load(ByVal str As String, ByVal strdiv As String)

            ' Tokens are stored from index 1 and at most 50 fit. A later load resets total but not
            ' tokens, so only 1 to GetTotal hold the current split.
            str1 = str
            Dim i As Integer = 1
            Dim k As Integer = 0
            Dim divloc(50) As Integer

            For i = 0 To 49
                divloc(i) = 0
            Next

            i = 1
            Dim hld As String = Mid(str1, i, strdiv.Length)

            ' Positions are 1-based, as Mid is, so 0 in divloc can mark the end of the list.
            Do While i <= str1.length

                'get the location of the divider
                If hld = strdiv Then
                    'found a divider
                    divloc(k) = i
                    ' because of multy character divider
                    i = i + strdiv.Length - 1
                    k = k + 1
                End If

                i = i + 1
                hld = Mid(str1, i, strdiv.Length)
            Loop

            total = 0
            i = 1
            k = 1
            Dim j As Integer = 1

            ' now divide the string up, start with junk before split
            If divloc(0) > 1 Then
                tokens(j) = Mid(str1, 1, divloc(0) - 1)
                j = j + 1
                total = total + 1

            End If

            Do Until divloc(i) = 0
                ' Example: "a,b,c" with "," gives divloc 2 and 4, and this takes Mid(str1, 3, 1) =
                ' "b". Two dividers in a row give an empty token.
                tokens(j) = Mid(str1, divloc(i - 1) + strdiv.Length, divloc(i) - divloc(i - 1) - strdiv.Length)

                j = j + 1
                total = total + 1

                i = i + 1
            Loop

            ' A divider at the very end adds no empty last token.
            If divloc(i - 1) <> 0 And (divloc(i - 1) + strdiv.Length - 1) <> str1.Length Then

                tokens(j) = Mid(str1, divloc(i - 1) + strdiv.Length, str1.Length)
                total = total + 1

            End If

            ' With no divider the whole string is the one token. An empty string gives none.
            If divloc(0) = 0 And str1 <> "" Then
                tokens(1) = str1
                total = total + 1
            End If

        End Function

        Public Function GetTotal() As Integer

            GetTotal = total

        End Function

        Public Function ShaveTokens()

            Dim i As Integer = 1
            Dim k As Integer = 1

            Do While i <= total
                k = 1
                ' Every space is removed, inside the token as well as at the ends, so " a b "
                ' becomes "ab". k steps back so the character moved into place is checked too.
                Do While k <= tokens(i).Length
                    ' also shave off spaces if any
                    If Mid(tokens(i), k, 1) = " " Then
                        tokens(i) = Left(tokens(i), k - 1) + Mid(tokens(i), k + 1)
                        k = k - 1
                    End If

                    k = k + 1
                Loop
                i = i + 1
            Loop

        End Function

        Public Function GetToken(ByVal x As Integer) As String

            GetToken = tokens(x)

        End Function


    End Class

    ' ---------------------------------------------------------
    '
    ' Stack class for use in graphing.
    '
    ' ---------------------------------------------------------
    Public Class stk
        'Allows for 9000 values on stack for each graph
        Friend amount As Integer
        Friend head As Integer
        Friend ar(9000) As Double

        ' ---------------------------------------------------------
        ' initialize(0) is a constructor with no parameters that
        ' simply initializes head and amount.
        ' ---------------------------------------------------------
        Public Function initialize()

            head = 0
            amount = 0
        End Function

        ' ---------------------------------------------------------
        ' setEqualTo(x) copies the values from the input argument x
        ' ---------------------------------------------------------
        Public Function setEqualTo(ByVal st As stk)
            Dim stack As Object
            stack = New stk
            amount = st.getAmount
            head = st.getHead
            Dim k As Integer
            ' Only the first amount values are copied, and later slots keep what they held.
            For k = 0 To st.getAmount - 1
                ar(k) = st.ar(k)
            Next
            setEqualTo = stack

        End Function

        ' ---------------------------------------------------------
        ' push(x) pushes a value x onto the top of the stack
        ' ---------------------------------------------------------
        Public Function push(ByVal m1 As Double)


            ' head and amount move together after initialize, so push writes at index amount. ar
            ' has slots 0 to 9000.
            amount = amount + 1
            ar(head) = m1
            head = head + 1

        End Function

        ' ---------------------------------------------------------
        ' getHead() returns the head value
        ' ---------------------------------------------------------
        Public Function getHead() As Integer

            getHead = head
        End Function

        ' ---------------------------------------------------------
        ' pop(x) returns the value at the top of the stack
        ' ---------------------------------------------------------
        Public Function pop() As Double

            ' Popping an empty stack makes head -1 and fails on the index.
            head = head - 1
            pop = ar(head)
            amount = amount - 1

        End Function

        ' ---------------------------------------------------------
        ' getAmount() returns the number of elements in the stack
        ' ---------------------------------------------------------
        Public Function getAmount() As Integer

            getAmount = amount
        End Function

    End Class

    ' -------------------------------------------------------------
    ' MONEY MANAGEMENT ENUM
    '
    ' Provide an enum for the three types of money
    ' management settings (month per 1000, 10000 per 1000, 1 million per 1000
    ' -------------------------------------------------------------

    Public Enum MoneyManagementType

        MillionPer = 0
        TenKPer = 1
        Million = 2

    End Enum

End Module

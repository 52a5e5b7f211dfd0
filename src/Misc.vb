''' <summary>
''' Holds one ADODB connection shared across the program, an absolute-value helper for doubles, and
''' two fixed-length record structures. One structure pairs an old and a new symbol with a
''' completion flag, and the other pairs an ID with a value.
''' </summary>
Module Misc
    Public DB As New ADODB.Connection

    Function abs(ByVal i As Double) As Double
         If i < 0 Then Return -i Else Return i
    End Function

    Public Structure SymbolChange
        ''' <summary>
        ''' The fixed length of 10 applies only when the structure is written or read with the VB
        ''' file functions; assigning a longer string in memory does not truncate it.
        ''' </summary>
        <VBFixedString(10)> Dim OldSymbol As String
        <VBFixedString(10)> Dim NewSymbol As String
        Dim Completed As Boolean
        Function StringsEqual(ByVal s As SymbolChange) As Boolean
            ' Case is ignored and Completed is not compared; a Nothing symbol on either side
            ' throws.
            If OldSymbol.ToUpper = s.OldSymbol.ToUpper And NewSymbol.ToUpper = s.NewSymbol.ToUpper Then Return True Else Return False
        End Function
    End Structure

    Structure CFGRecord
        <VBFixedString(50)> Dim ID As String
        <VBFixedString(50)> Dim Value As String
        Sub SetID(ByVal s As String)
            ID = s
        End Sub
    End Structure


End Module

' Stand-in for ADODB, Microsoft's ActiveX Data Objects COM library, which does not exist off Windows.
' Only the members SQP calls are here; the real work is handed on to SQLite through Mono.Data.Sqlite.
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum CommandTypeEnum
        adCmdText = 1
    End Enum

    Public Enum DataTypeEnum
        adDate = 7
        adVarWChar = 202
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Class Connection
        Friend Sqlite As SqliteConnection

        ' Opens the file named after DBQ= in the connection string; the file must already exist.
        Public Sub Open(ByVal ConnectionString As String)
            Dim Part As String, Path As String = ""
            For Each Part In ConnectionString.Split(";"c)
                If Part.Trim.ToUpper.StartsWith("DBQ=") Then Path = Part.Trim.Substring(4).Replace("\", "/")
            Next
            Sqlite = New SqliteConnection("Data Source=" & Path & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Function Execute(ByVal CommandText As String, Optional ByVal RecordsAffected As Object = Nothing, Optional ByVal Options As Integer = -1) As Recordset
            Dim Cmd As New Command
            Cmd.ActiveConnection = Me
            Cmd.CommandText = CommandText
            Return Cmd.Execute()
        End Function

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class Parameter
        Public Name As String
        Public Type As DataTypeEnum
        Public Value As Object
    End Class

    Public Class Parameters
        Inherits List(Of Parameter)

        Public Sub Append(ByVal P As Parameter)
            Add(P)
        End Sub
    End Class

    Public Class Command
        Public ActiveConnection As Connection
        Public CommandType As CommandTypeEnum
        Public CommandText As String
        Public Parameters As New Parameters

        Public Function CreateParameter(ByVal Name As String, ByVal Type As DataTypeEnum, ByVal Direction As ParameterDirectionEnum, ByVal Size As Integer, ByVal Value As Object) As Parameter
            Dim P As New Parameter
            P.Name = Name
            P.Type = Type
            P.Value = Value
            Return P
        End Function

        ' Binds the parameters in order to the ? marks and reads every row at once. Dates are bound
        ' as yyyy-MM-dd text, the form DAT stores them in, so they compare exactly; text loses its
        ' trailing blanks, which fixed-length strings bring along, as they count for nothing there.
        Public Function Execute() As Recordset
            Dim Cmd As SqliteCommand = ActiveConnection.Sqlite.CreateCommand()
            Dim P As Parameter
            Cmd.CommandText = CommandText
            For Each P In Parameters
                Dim Bound As New SqliteParameter
                If P.Type = DataTypeEnum.adDate Then Bound.Value = CDate(P.Value).ToString("yyyy-MM-dd") Else Bound.Value = RTrim(P.Value)
                Cmd.Parameters.Add(Bound)
            Next
            Dim Reader As SqliteDataReader = Cmd.ExecuteReader()
            Dim RS As New Recordset
            While Reader.Read()
                Dim Row(Reader.FieldCount - 1) As Object
                Reader.GetValues(Row)
                RS.Rows.Add(Row)
            End While
            RS.FieldCount = Reader.FieldCount
            Reader.Close()
            Return RS
        End Function
    End Class

    Public Class Recordset
        Friend Rows As New List(Of Object())
        Friend FieldCount As Integer

        ' BOF on a freshly opened recordset means there is no row.
        Public ReadOnly Property BOF() As Boolean
            Get
                Return Rows.Count = 0
            End Get
        End Property

        ' Shaped as ADO's: fields by rows.
        Public Function GetRows() As Object(,)
            Dim Result(FieldCount - 1, Rows.Count - 1) As Object
            For R As Integer = 0 To Rows.Count - 1
                For F As Integer = 0 To FieldCount - 1
                    Result(F, R) = Rows(R)(F)
                Next
            Next
            Return Result
        End Function
    End Class

End Namespace

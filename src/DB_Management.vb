' Keeps a local database in step with downloaded files and symbol renames, reporting progress and
' completion through a shared form. InitDB_Management must run first, because the download and
' rename methods write to that form. Renames are read from two fixed-length record files in the
' startup folder. Completed flags from the older file carry over to the newer one, and each rename
' still pending is applied to the full table, then marked done so a later call skips it.
Imports ADODB
Imports System.IO.StringReader
Imports System.IO
Imports Scripting
Module DB_Management

    Public F1 As Form1
    Public Sub InitDB_Management(ByRef F As Form1)
        DB_Management.F1 = F
    End Sub
    ''' <summary>
    ''' Fetches UrlDirectory &amp; filename, so UrlDirectory must end with its own separator. The
    ''' file is streamed to DestinationDirectory\filename in 1000-byte chunks. On failure the error
    ''' is shown in a message box, False is returned, and any bytes already written stay in the
    ''' file.
    ''' </summary>
    Public Function DownloadSingleFile(ByVal filename As String, ByVal DestinationDirectory As String, ByVal UrlDirectory As String) As Boolean


        Dim byteContent(1000) As Byte
        Dim ErrorOccured As Boolean = False
        Dim TotalFileSize As Long
        Dim TotalBytesRead As Integer

        Dim fso As New Scripting.FileSystemObject
        ' Deleting first keeps the OpenOrCreate stream below from leaving bytes of a longer old
        ' file past the new end.
        If fso.FileExists(DestinationDirectory & "\" & filename) Then
            fso.DeleteFile(DestinationDirectory & "\" & filename)
        End If

        Dim BytesRead As Long
        Dim WriteStream As New System.IO.FileStream(DestinationDirectory & "\" & filename, FileMode.OpenOrCreate)
        Dim Request As System.Net.WebRequest

        Try
            Request = System.Net.WebRequest.Create(UrlDirectory & filename)

            Dim ReadStream As System.IO.Stream = Request.GetResponse().GetResponseStream
            TotalFileSize = Request.GetResponse().ContentLength

            ' Read returns 0 only at end of stream, and writing zero bytes does nothing, so the
            ' test can sit at the bottom of the loop.
            Do
                BytesRead = ReadStream.Read(byteContent, 0, 1000)

                TotalBytesRead = TotalBytesRead + BytesRead
                F1.Panel2.Text = "Download: " & TotalBytesRead & "/" & TotalFileSize & " bytes"
                WriteStream.Write(byteContent, 0, BytesRead)

            Loop While BytesRead <> 0

            ReadStream.Close()
            ReadStream = Nothing

        Catch error1 As Exception
            MsgBox(error1.Message)
            ErrorOccured = True
        End Try

        If ErrorOccured Then
            WriteStream.Close()
            Return False
        Else
            Request.GetResponse.Close()
            WriteStream.Close()
            Return True
        End If


    End Function
    Public Function CheckDatabaseForSymbolChanges() As Boolean
        Dim str As String
        Dim index As Long = 1
        Dim LastRecord1 As Long
        Dim LastRecord2 As Long
        Dim s1 As SymbolChange
        Dim s2 As SymbolChange
        Dim TempRecord As SymbolChange
        FileOpen(2, Application.StartupPath & "\DSC.pod", OpenMode.Random, , , Len(TempRecord))
        FileOpen(3, Application.StartupPath & "\OldDsc.pod", OpenMode.Random, , , Len(TempRecord))

        ' Record numbers start at 1, so for a file of 3 records index stops at 4 and LastRecord1
        ' is 4.
        index = 1
        While Not EOF(2)
            FileGet(2, TempRecord, index)
            index = index + 1
        End While
        LastRecord1 = index
        index = 1
        While Not EOF(3)
            FileGet(3, TempRecord, index)
            index = index + 1
        End While

        LastRecord2 = index
        Dim scs1(LastRecord1) As SymbolChange
        Dim scs2(LastRecord2) As SymbolChange
        index = 1
        Seek(2, 1)
        Seek(3, 1)
        ' Walks both files in step by record number, bounded by the old file. Where a record's
        ' strings match its old counterpart, the old Completed flag is copied in, so renames
        ' already applied are not repeated.
        While Not EOF(3)

            FileGet(2, s1, index)
            FileGet(3, s2, index)

            If s1.StringsEqual(s2) Then
                s1.Completed = s2.Completed
                FilePut(2, s1, index)
            End If
            index = index + 1
        End While
        Seek(2, 1)
        'update database with unprocessed records
        index = 1
        Dim FoundSymbolChange As Boolean = False
        ' Each record still pending runs one UPDATE and is then written back as completed.
        While Not EOF(2)
            FileGet(2, TempRecord, index)
            If TempRecord.Completed = False Then
                FoundSymbolChange = True
                str = "UPDATE full SET Symbol=? WHERE Symbol = ?"
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = DB
                cmd.CommandType = CommandTypeEnum.adCmdText
                cmd.CommandText = str
                ' Concatenating with "" turns Nothing into an empty string, and Max keeps the
                ' declared size at least 1 even for empty symbols.
                cmd.Parameters.Append(cmd.CreateParameter("NewSymbol", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TempRecord.NewSymbol)), "" & TempRecord.NewSymbol))
                cmd.Parameters.Append(cmd.CreateParameter("OldSymbol", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TempRecord.OldSymbol)), "" & TempRecord.OldSymbol))
                Try
                    cmd.Execute()
                Catch ex As Exception
                    ' Both channels are closed before rethrowing so the next call can reopen them.
                    ' The failed record keeps Completed = False and is tried again next time.
                    FileClose(2)
                    FileClose(3)
                    Throw
                End Try
                TempRecord.Completed = True
                FilePut(2, TempRecord, index)
            End If
            index = index + 1
        End While
        F1.SymbolChangesComplete = True
        FileClose(2)
        FileClose(3)

        Return FoundSymbolChange
    End Function
    Public Function CheckDBForSymbol(ByVal s As String) As Boolean
        Dim str As String = "SELECT Symbol FROM SymbolList WHERE Symbol = ?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = DB
        cmd.CommandType = CommandTypeEnum.adCmdText
        cmd.CommandText = str
        cmd.Parameters.Append(cmd.CreateParameter("Symbol", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(s)), "" & s))
        Dim rec As Recordset = cmd.Execute()
        ' BOF on a fresh recordset means no rows matched, so the symbol is not in SymbolList.
        If rec.BOF Then
            Return False
        Else
            Return True
        End If
    End Function


End Module

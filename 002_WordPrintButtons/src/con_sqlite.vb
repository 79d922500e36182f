Imports System.Data
Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' The SQLite storage of a number register; regndb drives it late-bound. The register is one file
''' (mydatapath) with two tables: regninfo, one row with the register's settings, and regnumbers, one
''' row for each number drawn. Errors are logged and answered with False.
''' </summary>
Friend Class con_sqlite
    Public mydatasource As String
    Public mydatapath As String

    ''' <summary>
    ''' regndb joins folder and file with "\". MONO_IOMAP maps that only in the framework's own file
    ''' calls, not in SQLite's, so both read the path with this system's separator.
    ''' </summary>
    Private Function filepath() As String
        Return mydatapath.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    ''' <summary>
    ''' Opens the register's file. A missing file is an error, it is not created here.
    ''' </summary>
    Private Function GetConnection() As SQLiteConnection
        Dim con As New SQLiteConnection(mydatasource.Replace("\"c, Path.DirectorySeparatorChar) & "FailIfMissing=True;")
        con.Open()
        Return con
    End Function

    ''' <summary>
    ''' Runs sql with values as @p0, @p1 ... and returns the first value of its result (Nothing for
    ''' none), or, given a table, loads the result into it.
    ''' </summary>
    Private Function RunSql(ByVal con As SQLiteConnection, ByVal mytable As DataTable, ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cmd As New SQLiteCommand(sql, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            If mytable Is Nothing Then Return cmd.ExecuteScalar
            Using reader = cmd.ExecuteReader
                mytable.Load(reader)
            End Using
            Return Nothing
        End Using
    End Function

    Public Function DB_Exists() As Boolean
        Return File.Exists(filepath)
    End Function

    Public Function DB_CreateIfNotExists() As Boolean
        Try
            If File.Exists(filepath) = False Then
                Directory.CreateDirectory(Path.GetDirectoryName(filepath))
                SQLiteConnection.CreateFile(filepath)
            End If
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_sqlite.DB_CreateIfNotExists:", "Error " & mydatapath & " " & ex.Message, True)
            Return False
        End Try
    End Function

    Public Function DB_TableExists() As Boolean
        Try
            Using con = GetConnection()
                Return CLng(RunSql(con, Nothing, "SELECT COUNT(*) FROM sqlite_master WHERE type = 'table' AND name IN ('regninfo', 'regnumbers')")) = 2
            End Using
        Catch ex As Exception
            mylog.AddLogData("con_sqlite.DB_TableExists:", "Error " & mydatapath & " " & ex.Message, True)
            Return False
        End Try
    End Function

    Public Function DB_CreateTable() As Boolean
        Try
            Using con = GetConnection()
                RunSql(con, Nothing, "CREATE TABLE IF NOT EXISTS regninfo (dbtype INTEGER, dboptions INTEGER, dbcreateddate DATETIME, dbcreatedUsername TEXT, dbOffsetnr INTEGER, dbIncrementStep INTEGER, RGnFormat TEXT, GutFormat TEXT)")
                RunSql(con, Nothing, "CREATE TABLE IF NOT EXISTS regnumbers (dbid INTEGER PRIMARY KEY AUTOINCREMENT, dbguid TEXT, dbdate DATETIME, rgnr INTEGER, rgnumber TEXT, status INTEGER, username TEXT)")
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_sqlite.DB_CreateTable:", "Error " & mydatapath & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the register's settings into DBInfos. The first open of a new register stores them
    ''' from DBInfos instead, with the time of creation; from then on they are fixed.
    ''' </summary>
    Public Function OpenDBInfo(ByRef DBInfos As regndb.GlobalInf) As Boolean
        Try
            Using con = GetConnection()
                Dim xtable As New DataTable
                RunSql(con, xtable, "SELECT * FROM regninfo")
                If xtable.Rows.Count = 0 Then
                    DBInfos.dbcreateddate = Now
                    RunSql(con, Nothing, "INSERT INTO regninfo (dbtype, dboptions, dbcreateddate, dbcreatedUsername, dbOffsetnr, dbIncrementStep, RGnFormat, GutFormat) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                               CInt(DBInfos.dbtype), CInt(DBInfos.dboptions), DBInfos.dbcreateddate, DBInfos.dbcreatedUsername & "", DBInfos.dbOffsetnr, DBInfos.dbIncrementStep, DBInfos.RGnFormat & "", DBInfos.GutFormat & "")
                Else
                    With xtable.Rows(0)
                        DBInfos.dbtype = CInt(.Item("dbtype"))
                        DBInfos.dboptions = CInt(.Item("dboptions"))
                        DBInfos.dbcreateddate = CDate(.Item("dbcreateddate"))
                        DBInfos.dbcreatedUsername = CStr(.Item("dbcreatedUsername"))
                        DBInfos.dbOffsetnr = CLng(.Item("dbOffsetnr"))
                        DBInfos.dbIncrementStep = CLng(.Item("dbIncrementStep"))
                        DBInfos.RGnFormat = CStr(.Item("RGnFormat"))
                        DBInfos.GutFormat = CStr(.Item("GutFormat"))
                    End With
                End If
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_sqlite.OpenDBInfo:", "Error " & mydatapath & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills mytable with all numbers drawn, oldest first; every caller passes an empty filter.
    ''' </summary>
    Public Function GetDatas(ByVal filter As String, ByVal mytable As DataTable) As Boolean
        Try
            Using con = GetConnection()
                RunSql(con, mytable, "SELECT * FROM regnumbers ORDER BY dbid")
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_sqlite.GetDatas:", "Error " & mydatapath & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' firstidfortimespan: StartIDForTimespan is the first id from TimespanFrom to Timespanto (0 for
    ''' none).
    ''' </summary>
    Public Function GetGlobalInfo(ByRef DBInfos As regndb.GlobalInf, ByVal myType As regndb.getinfotypes) As Boolean
        Try
            Using con = GetConnection()
                Select Case myType
                    Case regndb.getinfotypes.firstidfortimespan
                        Dim x As Object = RunSql(con, Nothing, "SELECT MIN(dbid) FROM regnumbers WHERE dbdate >= @p0 AND dbdate <= @p1", DBInfos.TimespanFrom, DBInfos.Timespanto)
                        DBInfos.StartIDForTimespan = If(IsDBNull(x), 0, CLng(x))
                End Select
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_sqlite.GetGlobalInfo:", "Error " & mydatapath & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds an entry for the number about to be drawn (GetGuidID's guid and date, status
    ''' angefordert) and puts its id into GetGuidID.dbid.
    ''' </summary>
    Public Function NewEntry(ByRef DBInfos As regndb.GlobalInf, ByVal username As String) As Boolean
        Try
            Using con = GetConnection()
                RunSql(con, Nothing, "INSERT INTO regnumbers (dbguid, dbdate, status, username) VALUES (@p0, @p1, @p2, @p3)",
                           DBInfos.GetGuidID.dbguid, DBInfos.GetGuidID.dbdate, CInt(regndb.rgstatus.angefordert), username)
                DBInfos.GetGuidID.dbid = con.LastInsertRowId
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_sqlite.NewEntry:", "Error " & mydatapath & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stores the number and its text on the entry GetGuidID.dbid and marks it verwendet.
    ''' </summary>
    Public Function SetEntry(ByVal DBInfos As regndb.GlobalInf, ByVal rgnr As Long, ByVal rgnumber As String) As Boolean
        Try
            Using con = GetConnection()
                RunSql(con, Nothing, "UPDATE regnumbers SET rgnr = @p0, rgnumber = @p1, status = @p2 WHERE dbid = @p3",
                           rgnr, rgnumber, CInt(regndb.rgstatus.verwendet), DBInfos.GetGuidID.dbid)
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_sqlite.SetEntry:", "Error " & mydatapath & " " & ex.Message, True)
            Return False
        End Try
    End Function

End Class

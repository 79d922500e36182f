Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' The SQL Server storage of a number register; regndb drives it late-bound. mydatasource is the
''' connection string. The register is the table mydataTabelname, one row for each number drawn,
''' and the table mydataTabelname_info with one row of the register's settings. Errors, such as a
''' server that cannot be reached, are logged and answered with False.
''' </summary>
Friend Class con_mssql
    Public mydatasource As String
    Public mydataTabelname As String

    ''' <summary>
    ''' A table name as SQL Server reads it in brackets.
    ''' </summary>
    Private Function Tabelname(ByVal name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    Private Function GetConnection(ByVal connectionstring As String) As SqlConnection
        Dim con As New SqlConnection(connectionstring)
        con.Open()
        Return con
    End Function

    ''' <summary>
    ''' Runs sql with values as @p0, @p1 ... and returns the first value of its result (Nothing for
    ''' none), or, given a table, loads the result into it. Dates go as datetime2, which holds
    ''' every DateTime.
    ''' </summary>
    Private Function RunSql(ByVal con As SqlConnection, ByVal mytable As DataTable, ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cmd As New SqlCommand(sql, con)
            For i = 0 To values.Length - 1
                Dim p As SqlParameter = cmd.Parameters.AddWithValue("@p" & i, values(i))
                If TypeOf values(i) Is DateTime Then p.SqlDbType = SqlDbType.DateTime2
            Next
            If mytable Is Nothing Then Return cmd.ExecuteScalar
            Using reader = cmd.ExecuteReader
                mytable.Load(reader)
            End Using
            Return Nothing
        End Using
    End Function

    ''' <summary>
    ''' The register exists when its tables are on the server.
    ''' </summary>
    Public Function DB_Exists() As Boolean
        Return DB_TableExists()
    End Function

    ''' <summary>
    ''' Creates the connection string's database (Initial Catalog) when the server lacks it.
    ''' </summary>
    Public Function DB_CreateIfNotExists() As Boolean
        Try
            Dim xbuilder As New SqlConnectionStringBuilder(mydatasource)
            Dim xdbname As String = xbuilder.InitialCatalog
            xbuilder.InitialCatalog = "master"
            Using con = GetConnection(xbuilder.ConnectionString)
                If xdbname <> "" Then
                    RunSql(con, Nothing, "IF DB_ID(@p0) IS NULL BEGIN DECLARE @sql nvarchar(300) = N'CREATE DATABASE ' + QUOTENAME(@p0); EXEC(@sql) END", xdbname)
                End If
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_mssql.DB_CreateIfNotExists:", "Error " & mydataTabelname & " " & ex.Message, True)
            Return False
        End Try
    End Function

    Public Function DB_TableExists() As Boolean
        Try
            Using con = GetConnection(mydatasource)
                Return CInt(RunSql(con, Nothing, "SELECT COUNT(*) FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME IN (@p0, @p1)", mydataTabelname, mydataTabelname & "_info")) = 2
            End Using
        Catch ex As Exception
            mylog.AddLogData("con_mssql.DB_TableExists:", "Error " & mydataTabelname & " " & ex.Message, True)
            Return False
        End Try
    End Function

    Public Function DB_CreateTable() As Boolean
        Try
            Using con = GetConnection(mydatasource)
                RunSql(con, Nothing, "IF OBJECT_ID(@p0, 'U') IS NULL CREATE TABLE " & Tabelname(mydataTabelname & "_info") & " (dbtype int, dboptions int, dbcreateddate datetime2, dbcreatedUsername nvarchar(255), dbOffsetnr bigint, dbIncrementStep bigint, RGnFormat nvarchar(255), GutFormat nvarchar(255))",
                           Tabelname(mydataTabelname & "_info"))
                RunSql(con, Nothing, "IF OBJECT_ID(@p0, 'U') IS NULL CREATE TABLE " & Tabelname(mydataTabelname) & " (dbid bigint IDENTITY(1,1) PRIMARY KEY, dbguid nvarchar(36), dbdate datetime2, rgnr bigint, rgnumber nvarchar(255), status int, username nvarchar(255))",
                           Tabelname(mydataTabelname))
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_mssql.DB_CreateTable:", "Error " & mydataTabelname & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the register's settings into DBInfos. The first open of a new register stores them
    ''' from DBInfos instead, with the time of creation; from then on they are fixed.
    ''' </summary>
    Public Function OpenDBInfo(ByRef DBInfos As regndb.GlobalInf) As Boolean
        Try
            Using con = GetConnection(mydatasource)
                Dim xtable As New DataTable
                RunSql(con, xtable, "SELECT TOP 1 * FROM " & Tabelname(mydataTabelname & "_info"))
                If xtable.Rows.Count = 0 Then
                    DBInfos.dbcreateddate = Now
                    RunSql(con, Nothing, "INSERT INTO " & Tabelname(mydataTabelname & "_info") & " (dbtype, dboptions, dbcreateddate, dbcreatedUsername, dbOffsetnr, dbIncrementStep, RGnFormat, GutFormat) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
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
            mylog.AddLogData("con_mssql.OpenDBInfo:", "Error " & mydataTabelname & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills mytable with all numbers drawn, oldest first; every caller passes an empty filter.
    ''' </summary>
    Public Function GetDatas(ByVal filter As String, ByVal mytable As DataTable) As Boolean
        Try
            Using con = GetConnection(mydatasource)
                RunSql(con, mytable, "SELECT * FROM " & Tabelname(mydataTabelname) & " ORDER BY dbid")
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_mssql.GetDatas:", "Error " & mydataTabelname & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' firstidfortimespan: StartIDForTimespan is the first id from TimespanFrom to Timespanto (0 for
    ''' none).
    ''' </summary>
    Public Function GetGlobalInfo(ByRef DBInfos As regndb.GlobalInf, ByVal myType As regndb.getinfotypes) As Boolean
        Try
            Using con = GetConnection(mydatasource)
                Select Case myType
                    Case regndb.getinfotypes.firstidfortimespan
                        Dim x As Object = RunSql(con, Nothing, "SELECT MIN(dbid) FROM " & Tabelname(mydataTabelname) & " WHERE dbdate >= @p0 AND dbdate <= @p1", DBInfos.TimespanFrom, DBInfos.Timespanto)
                        DBInfos.StartIDForTimespan = If(IsDBNull(x), 0, CLng(x))
                End Select
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_mssql.GetGlobalInfo:", "Error " & mydataTabelname & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds an entry for the number about to be drawn (GetGuidID's guid and date, status
    ''' angefordert) and puts its id into GetGuidID.dbid.
    ''' </summary>
    Public Function NewEntry(ByRef DBInfos As regndb.GlobalInf, ByVal username As String) As Boolean
        Try
            Using con = GetConnection(mydatasource)
                DBInfos.GetGuidID.dbid = CLng(RunSql(con, Nothing, "INSERT INTO " & Tabelname(mydataTabelname) & " (dbguid, dbdate, status, username) VALUES (@p0, @p1, @p2, @p3); SELECT CAST(SCOPE_IDENTITY() AS bigint)",
                           DBInfos.GetGuidID.dbguid, DBInfos.GetGuidID.dbdate, CInt(regndb.rgstatus.angefordert), username))
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_mssql.NewEntry:", "Error " & mydataTabelname & " " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stores the number and its text on the entry GetGuidID.dbid and marks it verwendet.
    ''' </summary>
    Public Function SetEntry(ByVal DBInfos As regndb.GlobalInf, ByVal rgnr As Long, ByVal rgnumber As String) As Boolean
        Try
            Using con = GetConnection(mydatasource)
                RunSql(con, Nothing, "UPDATE " & Tabelname(mydataTabelname) & " SET rgnr = @p0, rgnumber = @p1, status = @p2 WHERE dbid = @p3",
                           rgnr, rgnumber, CInt(regndb.rgstatus.verwendet), DBInfos.GetGuidID.dbid)
            End Using
            Return True
        Catch ex As Exception
            mylog.AddLogData("con_mssql.SetEntry:", "Error " & mydataTabelname & " " & ex.Message, True)
            Return False
        End Try
    End Function

End Class

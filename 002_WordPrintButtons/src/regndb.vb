Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SQLite
Imports System.Windows.Forms


Public Class regndb
    ''' <summary>
    ''' Replaced with a fresh table on every GetDatas call, so rows from an earlier filter never mix
    ''' with new ones.
    ''' </summary>
    Friend mydatatable As DataTable
    ''' <summary>
    ''' Holds a con_sqlite or con_mssql instance. The Select Case in DoNew has no Else, so any other
    ''' dbtype leaves this Nothing and every forwarding call fails.
    ''' </summary>
    Friend connector As System.Object
    ''' <summary>
    ''' Token catalogue. It stays Nothing until CreateFormats runs, and both formatting entry points
    ''' build it on first use.
    ''' </summary>
    Friend reFormate As List(Of Formats)


    ''' <summary>
    ''' Returned for the &lt;I1&gt; token. UserName below is returned for &lt;I2&gt; and is also
    ''' passed to NewEntry.
    ''' </summary>
    Friend Userinitials As String = "Userinitials"
    Friend UserName As String = "Username"
    ''' <summary>
    ''' Shared register state read and written by every method. Because it is a Structure held in a
    ''' field, its members are changed in place on this field.
    ''' </summary>
    Friend DBInfos As GlobalInf


    ''' <summary>
    ''' Produces a new random GUID in its default hyphenated text form, which becomes the guid of
    ''' the entry being requested.
    ''' </summary>
    Function GETGUID() As String
        Dim xreturn As String
        xreturn = System.Guid.NewGuid().ToString()
        Return xreturn
    End Function
    Sub New(ByVal name As String, ByVal myDBconnectorType As dbtype)
        ' Without a path, the register lives in a WordPrintButtons folder under the user's
        ' Documents folder.
        DoNew(name, System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "WordPrintButtons"), myDBconnectorType)
    End Sub
    Sub New(ByVal name As String, ByVal path As String, ByVal myDBconnectorType As dbtype)
        DoNew(name, path, myDBconnectorType)
    End Sub
    Private Sub DoNew(ByVal name As String, ByVal path As String, ByVal myDBconnectorType As dbtype)

        DBInfos = New GlobalInf
        DBInfos.db_path = path
        DBInfos.db_name = name
        ' Both templates default to a four-digit year, two-digit month and two-digit day followed
        ' by the number padded to five zeros, so number 42 ends in "00042".
        DBInfos.RGnFormat = "<J3><M2><T2><N_05_0>"


        DBInfos.GutFormat = "<J3><M2><T2><N_05_0>"
        DBInfos.dbIncrementStep = 1



        DBInfos.mydconnectorbtype = myDBconnectorType
        Select Case DBInfos.mydconnectorbtype
            Case dbtype.filebasedSqlLite
                ' An empty path makes the data source a bare file name with the .wnd extension,
                ' resolved against the working directory.
                If DBInfos.db_path = "" Then
                    DBInfos.Mydatasource = "Data Source=" & DBInfos.db_name.Trim & ".wnd;"
                Else
                    DBInfos.Mydatasource = "Data Source=" & DBInfos.db_path & "\" & DBInfos.db_name.Trim & ".wnd;"
                End If
                connector = New con_sqlite
                connector.mydatasource = DBInfos.Mydatasource
                connector.mydatapath = DBInfos.db_path & "\" & DBInfos.db_name.Trim & ".wnd"
            Case dbtype.MSSQL
                ' For SQL Server, the path argument is used as the data source itself and name
                ' becomes the table name.
                DBInfos.Mydatasource = path
                connector = New con_mssql
                connector.mydatasource = DBInfos.Mydatasource
                connector.mydataTabelname = name
        End Select


    End Sub
    ''' <summary>
    ''' These members forward straight to the connector, so what they return is up to the chosen
    ''' connector class.
    ''' </summary>
    Function DB_Exists() As Boolean
        Return connector.DB_Exists
    End Function
    Function DB_CreateIfNotExists() As Boolean
        Return connector.DB_CreateIfNotExists

    End Function
    Function DB_TableExists() As Boolean
        Return connector.DB_TableExists

    End Function
    Function DB_CreateTable() As Boolean
        Return connector.DB_CreateTable()

    End Function

    ''' <summary>
    ''' Must succeed before GetNextNumber, which relies on the register settings held in DBInfos
    ''' (type, options, offset, step, creation date).
    ''' </summary>
    Friend Function OpenDBInfo() As Boolean
        Return connector.OpenDBInfo(DBInfos)
    End Function

    Function GetDatas(filter As String) As Boolean
        mydatatable = New DataTable
        Return connector.GetDatas(filter, mydatatable)

    End Function
    ''' <summary>
    ''' GetNextNumber relies on the firstidfortimespan call to set StartIDForTimespan for the
    ''' current span.
    ''' </summary>
    Friend Function GetGlobalInfo(ByVal myType As getinfotypes) As Boolean
        Return connector.GetGlobalInfo(DBInfos, myType)
    End Function
    ''' <summary>
    ''' rgnr on xdate in this register's format (RGnFormat), as GetNextNumber would hand it out. The
    ''' dialog previews the next number with it.
    ''' </summary>
    Friend Function GetRgInFormatPreview(ByVal rgnr As Long, ByVal xdate As DateTime) As String
        ' Builds the catalogue first, because GetFormatedString loops over it for every non-N
        ' token.
        If reFormate Is Nothing Then CreateFormats()
        Return GetRgInFormat(rgnr, xdate, DBInfos)
    End Function
    ''' <summary>
    ''' The number after steps numbers drawn in the time span (TimespanFrom to Timespanto): 1 (0
    ''' with ZeroBasedNumbers) plus the offset, plus steps times the step. With
    ''' OffsetOnlyFirstTimerange the offset counts only in the span in which the register was
    ''' created.
    ''' </summary>
    Friend Function GetNumberAfterSteps(ByVal steps As Long) As Long
        ' Example: with offset 100, step 1 and no options, steps 0 gives 101 and steps 3 gives
        ' 104. With ZeroBasedNumbers, offset 0 and step 2, steps 3 gives 6.
        Dim xnr As Long = 1
        If (DBInfos.dboptions And globadboptions.ZeroBasedNumbers) <> 0 Then xnr = 0
        ' The offset is skipped only when OffsetOnlyFirstTimerange is set and the creation date
        ' falls outside the current span. Under continuenumber the span is MinValue to MaxValue,
        ' so the offset always counts.
        If (DBInfos.dboptions And globadboptions.OffsetOnlyFirstTimerange) = 0 Or
            (DBInfos.dbcreateddate >= DBInfos.TimespanFrom And DBInfos.dbcreateddate <= DBInfos.Timespanto) Then
            xnr = xnr + DBInfos.dbOffsetnr
        End If
        Return xnr + steps * DBInfos.dbIncrementStep
    End Function
    ''' <summary>
    ''' Draws the next number on xdate from the opened register (OpenDBInfo), stores it and returns
    ''' it in RGnFormat; "" when it could not be stored. An entry is added first: its id, counted
    ''' from the first id of xdate's time span, is the number of steps.
    ''' </summary>
    Friend Function GetNextNumber(ByVal xdate As DateTime) As String
        If reFormate Is Nothing Then CreateFormats()
        ' continuenumber keeps this span, the whole register: SetTimespanfromDate leaves it.
        DBInfos.TimespanFrom = DateTime.MinValue
        ' The span must be reset before SetTimespanfromDate. Otherwise a continuenumber register
        ' would keep whatever span an earlier call left behind.
        DBInfos.Timespanto = DateTime.MaxValue
        SetTimespanfromDate(xdate)
        ' The guid and date identify the new entry that NewEntry records. dbid is read from this
        ' same structure afterwards.
        DBInfos.GetGuidID.dbguid = GETGUID()
        DBInfos.GetGuidID.dbdate = xdate
        If connector.NewEntry(DBInfos, UserName) = False Then Return ""
        ' Both failures return "" at once. The entry from NewEntry is added before the number is
        ' known.
        If GetGlobalInfo(getinfotypes.firstidfortimespan) = False Then Return ""

        ' Example: if the span's first id is 57 and the new entry got id 60, steps is 3, so the
        ' default settings give number 4.
        Dim xnr As Long = GetNumberAfterSteps(DBInfos.GetGuidID.dbid - DBInfos.StartIDForTimespan)
        Dim xrgnumber As String = GetRgInFormat(xnr, xdate, DBInfos)
        ' Stores both the raw number and its formatted text against the entry.
        If connector.SetEntry(DBInfos, xnr, xrgnumber) = False Then Return ""
        Return xrgnumber
    End Function

    ''' <summary>
    ''' Register kinds that decide the span numbering restarts in: none, day, calendar month, year,
    ''' Monday-to-Sunday week, or Sunday-to-Saturday week (numberperweekSo).
    ''' </summary>
    Friend Enum globadbtype
        unknown = 0
        continuenumber = 10
        numberperdays = 20
        numberpermonth = 30
        numberperyear = 40
        numberperweek = 50
        numberperweekSo = 51
    End Enum
    Enum dbtype
        filebasedSqlLite = 10
        MSSQL = 20
    End Enum
    ''' <summary>
    ''' Bit flags combined with Or and tested with And, so several can be set at once.
    ''' </summary>
    Friend Enum globadboptions
        nodefs = 0
        ZeroBasedNumbers = 8
        OffsetOnlyFirstTimerange = 4
        AllowChangeOffset = 16
        AllowDeleteNR = 128
    End Enum
    Friend Enum rgstatus
        kein = 0
        angefordert = 10
        verwendet = 20
    End Enum
    ''' <summary>
    ''' Identifies the entry being requested: a fresh guid and date, plus the id the connector
    ''' reports back.
    ''' </summary>
    Friend Structure regndbref
        Friend dbid As Long
        Friend dbguid As String
        Friend dbdate As DateTime
    End Structure

    Enum getinfotypes
        firstidfortimespan = 1
        lastentryday = 2

    End Enum

    Structure GlobalInf

        Friend db_path As String
        Friend db_name As String
        Friend Mydatasource As String
        Friend dbtype As globadbtype
        Friend dboptions As globadboptions
        Friend dbcreateddate As DateTime
        Friend dbcreatedUsername As String
        Friend dbOffsetnr As Long
        Friend dbIncrementStep As Long
        Friend dbLastEntryDate As DateTime
        Friend GetGuidID As regndbref
        Friend TimespanFrom As DateTime
        Friend Timespanto As DateTime
        Friend StartIDForTimespan As Long
        Friend RGnFormat As String
        Friend GutFormat As String

        Friend mydconnectorbtype As dbtype
        Friend DBConnectionString As String

    End Structure
    ''' <summary>
    ''' Sets TimespanFrom and Timespanto to the calendar span that holds xdate, ending at 23:59:59
    ''' with no fraction. The continuenumber and unknown kinds leave the span as the caller set it.
    ''' </summary>
    Friend Function SetTimespanfromDate(ByVal xdate As DateTime)
        Dim x As DateTime
        Dim xfound As Boolean = False
        '<SB_NumberPerDays = 20>
        '<SB_CNumbers = 10>   Continous  Numbers i.e. Oder Numbers
        '<SB_NumberPerWeek = 50>
        '<SB_NumberPerMonth = 30>
        '<SB_NumberPerYear = 40>
        Select Case DBInfos.dbtype
            Case globadbtype.continuenumber

            Case globadbtype.numberperdays
                DBInfos.TimespanFrom = New DateTime(xdate.Year, xdate.Month, xdate.Day, 0, 0, 0)
                DBInfos.Timespanto = New DateTime(xdate.Year, xdate.Month, xdate.Day, 23, 59, 59)

            Case globadbtype.numberperweekSo
                ' xfound marks a Sunday-based week, and the GoTo jumps into the Monday-week body
                ' so that both kinds share one code path.
                xfound = True
                GoTo weeek
            Case globadbtype.numberperweek


weeek:          x = xdate
                If xfound Then
                    ' Walks back to the week start, staying put if xdate already falls on it. A
                    ' Wednesday gives the previous Sunday here, or the previous Monday in the Else
                    ' branch.
                    While x.DayOfWeek <> DayOfWeek.Sunday
                        x = x.AddDays(-1)
                    End While
                Else
                    While x.DayOfWeek <> DayOfWeek.Monday
                        x = x.AddDays(-1)
                    End While
                End If

                DBInfos.TimespanFrom = New DateTime(x.Year, x.Month, x.Day, 0, 0, 0)
                x = xdate

                If xfound Then
                    ' Walks forward to the week end. For a Wednesday this is the coming Saturday
                    ' for Sunday weeks, or the coming Sunday otherwise.
                    While x.DayOfWeek <> DayOfWeek.Saturday
                        x = x.AddDays(1)
                    End While
                Else
                    While x.DayOfWeek <> DayOfWeek.Sunday
                        x = x.AddDays(1)
                    End While
                End If

                DBInfos.Timespanto = New DateTime(x.Year, x.Month, x.Day, 23, 59, 59)


            Case globadbtype.numberpermonth
                Dim xlastDay As New DateTime(xdate.Year, xdate.Month, 1, 0, 0, 0)
                ' The last day is found as the first of the month plus one month minus one day, so
                ' February in a leap year gives 29.
                xlastDay = xlastDay.AddMonths(1).AddDays(-1)
                DBInfos.TimespanFrom = New DateTime(xdate.Year, xdate.Month, 1, 0, 0, 0)
                DBInfos.Timespanto = New DateTime(xdate.Year, xdate.Month, xlastDay.Day, 23, 59, 59)
            Case globadbtype.numberperyear
                DBInfos.TimespanFrom = New DateTime(xdate.Year, 1, 1, 0, 0, 0)
                DBInfos.Timespanto = New DateTime(xdate.Year, 12, 31, 23, 59, 59)

        End Select
    End Function
    ''' <summary>
    ''' Ids below 100 are user-text tokens and ids from 100 up are date parts. The N entries only
    ''' list common widths, because GetFormatedString parses any N token directly. The ids are
    ''' string literals converted to Integer.
    ''' </summary>
    Friend Function CreateFormats()
        reFormate = New List(Of Formats)

        reFormate.Add(New Formats With {.Id = "1", .Name = "001       3 stelllige Rechnungsnummer", .shortcut = "<N_03_0>", .formatshortcut = "N"})
        reFormate.Add(New Formats With {.Id = "2", .Name = "0001      4 stelllige Rechnungsnummer", .shortcut = "<N_04_0>", .formatshortcut = "N"})
        reFormate.Add(New Formats With {.Id = "3", .Name = "0000001   6 stelllige Rechnungsnummer", .shortcut = "<N_06_0>", .formatshortcut = "N"})
        reFormate.Add(New Formats With {.Id = "4", .Name = "000000001 8 stelllige Rechnungsnummer", .shortcut = "<N_08_0>", .formatshortcut = "N"})
        reFormate.Add(New Formats With {.Id = "5", .Name = "        1 8 stelllige Rechnungsnummer", .shortcut = "<N_08_ >", .formatshortcut = "N"})
        reFormate.Add(New Formats With {.Id = "6", .Name = "--------1 8 stelllige Rechnungsnummer", .shortcut = "<N_08_->", .formatshortcut = "N"})
        reFormate.Add(New Formats With {.Id = "20", .Name = "xxxx       Initialien", .shortcut = "<I1>", .formatshortcut = "I1"})
        reFormate.Add(New Formats With {.Id = "21", .Name = "xxxx       Name", .shortcut = "<I2>", .formatshortcut = "I2"})

        reFormate.Add(New Formats With {.Id = "130", .Name = "0...99     Das Jahr", .shortcut = "<J1>", .formatshortcut = "y"})
        reFormate.Add(New Formats With {.Id = "131", .Name = "00..99     Das Jahr", .shortcut = "<J2>", .formatshortcut = "yy"})
        reFormate.Add(New Formats With {.Id = "132", .Name = "2017       Das Jahr", .shortcut = "<J3>", .formatshortcut = "yyyy"})
        reFormate.Add(New Formats With {.Id = "133", .Name = "02017      Das Jahr", .shortcut = "<J4>", .formatshortcut = "yyyyy"})
        reFormate.Add(New Formats With {.Id = "140", .Name = "1...12     Der Monat", .shortcut = "<M1>", .formatshortcut = "M"})
        reFormate.Add(New Formats With {.Id = "141", .Name = "01..12     Der Monat", .shortcut = "<M2>", .formatshortcut = "MM"})
        reFormate.Add(New Formats With {.Id = "142", .Name = "Jan.Dez    Der abgekürzte Name des Monats", .shortcut = "<M3>", .formatshortcut = "MMM"})
        reFormate.Add(New Formats With {.Id = "143", .Name = "Januar     Der Name des Monats", .shortcut = "<M4>", .formatshortcut = "MMMM"})
        reFormate.Add(New Formats With {.Id = "150", .Name = "1...31     Der Tag des Monats", .shortcut = "<T1>", .formatshortcut = "d"})
        reFormate.Add(New Formats With {.Id = "151", .Name = "01..31     Der Tag des Monats", .shortcut = "<T2>", .formatshortcut = "dd"})
        reFormate.Add(New Formats With {.Id = "152", .Name = "Mo..So     Der abgekürzte Name des Wochentages", .shortcut = "<T3>", .formatshortcut = "ddd"})
        reFormate.Add(New Formats With {.Id = "153", .Name = "Montag..So Der Name des Wochentages", .shortcut = "<T4>", .formatshortcut = "dddd"})
        reFormate.Add(New Formats With {.Id = "160", .Name = "0...23     Die Stunde", .shortcut = "<h1>", .formatshortcut = "H"})
        reFormate.Add(New Formats With {.Id = "161", .Name = "00..23     Die Stunde", .shortcut = "<h2>", .formatshortcut = "HH"})
        reFormate.Add(New Formats With {.Id = "162", .Name = "0...59     Die Minute", .shortcut = "<m1>", .formatshortcut = "m"})
        reFormate.Add(New Formats With {.Id = "163", .Name = "00..59     Die Minute", .shortcut = "<m2>", .formatshortcut = "mm"})
        reFormate.Add(New Formats With {.Id = "164", .Name = "0...59     Die Sekunde", .shortcut = "<s1>", .formatshortcut = "s"})
        reFormate.Add(New Formats With {.Id = "165", .Name = "00..59     Die Sekunde", .shortcut = "<s2>", .formatshortcut = "ss"})
        reFormate.Add(New Formats With {.Id = "166", .Name = "A..P       Das erste Zeichen des AM/PM-Kennzeichners", .shortcut = "<A1>", .formatshortcut = "t"})
        reFormate.Add(New Formats With {.Id = "166", .Name = "AM..PM     Der AM/PM-Kennzeichner", .shortcut = "<A2>", .formatshortcut = "tt"})

    End Function
    Private Function GetRgInFormat(ByVal rgnr As Long, ByVal xdate As DateTime, ByRef myDBInfos As GlobalInf) As String
        GetRgInFormat = myDBInfos.RGnFormat
        ' Splits on ">" and then on "<". Text before each "<" is copied literally and the part
        ' after it is treated as a token. Example: "R<J3>-<N_05_0>" gives "R", then the year, then
        ' "-", then the padded number. Text after the last ">" contains no "<", so it is not
        ' copied.
        Dim x() As String = myDBInfos.RGnFormat.Split(">")
        Dim xrgnumber As String = ""
        For i = 0 To x.Count - 1
            Dim xformat As String() = x(i).Split("<")
            If xformat.Length > 1 Then
                xrgnumber = xrgnumber & xformat(0)

                xrgnumber = xrgnumber & GetFormatedString(rgnr, xformat(1), xdate)
            End If
        Next


        Return xrgnumber
    End Function
    Private Function GetFormatedString(ByVal rgnr As Long, ByVal ref As String, ByVal xdate As DateTime) As String

        ' An N token reads N_width_pad. Width goes through Val and the pad character is the third
        ' part. Number 42 with "N_05_0" gives "00042", and with "N_08_-" gives "------42". Longer
        ' numbers are not cut.
        If ref.First = "N" Then
            Dim x() As String = ref.Split("_")

            Dim y As String = rgnr.ToString.PadLeft(Val(x(1)), x(2))
            Return y
        Else
            For Each f As Formats In reFormate
                If f.shortcut = "<" & ref & ">" Then


                    ' Ids below 100 are I1 and I2. Any other token in this range yields an empty
                    ' string.
                    If f.Id < 100 Then
                        Select Case ref
                            Case "I1"
                                Return Userinitials
                            Case "I2"
                                Return UserName
                        End Select
                        Return ""
                    Else

                        ' Single-letter patterns get a "%" prefix so DateTime.ToString reads them
                        ' as custom specifiers: "d" alone would be the short date. Names come from
                        ' the current culture. A token missing from the catalogue ends the loop
                        ' with no Return, so Nothing comes back and & adds it as empty text.
                        Dim xresult = xdate.ToString(If(f.formatshortcut.Length = 1, "%" & f.formatshortcut, f.formatshortcut))
                        Return xresult
                    End If

                End If
            Next
        End If

    End Function

End Class

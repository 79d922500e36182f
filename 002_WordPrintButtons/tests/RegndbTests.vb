Imports System.IO
Imports Xunit
Imports WordPrintButtons

''' <summary>
''' The number registers: regndb's formats and time spans, a SQLite register through con_sqlite,
''' the numbers it hands out, con_mssql with no server, and the input box.
''' </summary>
<Collection("WPB module state")>
Public Class RegndbTests
    Implements IDisposable

    ''' <summary>
    ''' Per-instance temp folder, deleted with its register files in Dispose.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "wpbreg_" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' A fresh log, so the con_mssql assertions see only this test's messages.
        serialize.mylog = New logvalues()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' A new SQLite register in the test folder with the given type, format and options.
    ''' </summary>
    Private Function NewRegister(name As String, typ As regndb.globadbtype, format As String, Optional options As regndb.globadboptions = 0, Optional offset As Long = 0, Optional stepwidth As Long = 1) As regndb
        ' The DBInfos values are set after the table exists and before OpenDBInfo.
        ' SqliteRegister_IsCreatedOpenedAndRead shows a second regndb reading them from the file
        ' after this returns.
        Dim reg As New regndb(name, dir, regndb.dbtype.filebasedSqlLite)
        Assert.True(reg.DB_CreateIfNotExists())
        Assert.True(reg.DB_CreateTable())
        reg.DBInfos.dbtype = typ
        reg.DBInfos.RGnFormat = format
        reg.DBInfos.dboptions = options
        reg.DBInfos.dbOffsetnr = offset
        reg.DBInfos.dbIncrementStep = stepwidth
        Assert.True(reg.OpenDBInfo())
        Return reg
    End Function

    ''' <summary>
    ''' For 7 March 2024 10:30 and number 42: &lt;J3&gt;&lt;M2&gt;&lt;T2&gt; give 2024, 03, 07 and
    ''' &lt;N_05_0&gt; gives 00042. &lt;J2&gt; gives 24, and &lt;N_08_-&gt; pads 42 to 8 characters
    ''' with "-". &lt;T4&gt; is the day name, and &lt;T1&gt;.&lt;M1&gt;.&lt;J1&gt; gives 7.3.24.
    ''' &lt;h1&gt; gives 10.
    ''' </summary>
    <Theory>
    <InlineData("<J3><M2><T2><N_05_0>", "2024030700042")>
    <InlineData("RE-<J2>/<N_08_->", "RE-24/------42")>
    <InlineData("<I1> <T4><N_03_0> tail", "Userinitials Thursday042")>
    <InlineData("<T1>.<M1>.<J1> <h1>h<N_03_0>", "7.3.24 10h042")>
    Public Sub RGnFormat_FormatsTheNumberWithItsTokens(format As String, expected As String)
        Dim reg As New regndb("fmt", dir, regndb.dbtype.filebasedSqlLite)
        ' CreateFormats sets the default format, asserted before the row's format replaces it.
        reg.CreateFormats()
        Assert.Equal("<J3><M2><T2><N_05_0>", reg.DBInfos.RGnFormat)
        reg.DBInfos.RGnFormat = format
        ' The invariant culture makes <T4> give "Thursday". The caller's culture is restored in
        ' Finally, even when the assertion fails.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Try
            Assert.Equal(expected, reg.GetRgInFormatPreview(42, New DateTime(2024, 3, 7, 10, 30, 0)))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>
    ''' For Thursday 29 Feb 2024, a week runs Monday 26 Feb to Sunday 3 Mar, and the "So" week runs
    ''' Sunday 25 Feb to Saturday 2 Mar. A continuenumber register keeps the preset span.
    ''' </summary>
    <Theory>
    <InlineData(CInt(regndb.globadbtype.numberperdays), "2024-02-29 00:00:00", "2024-02-29 23:59:59")>
    <InlineData(CInt(regndb.globadbtype.numberperweek), "2024-02-26 00:00:00", "2024-03-03 23:59:59")>
    <InlineData(CInt(regndb.globadbtype.numberperweekSo), "2024-02-25 00:00:00", "2024-03-02 23:59:59")>
    <InlineData(CInt(regndb.globadbtype.numberpermonth), "2024-02-01 00:00:00", "2024-02-29 23:59:59")>
    <InlineData(CInt(regndb.globadbtype.numberperyear), "2024-01-01 00:00:00", "2024-12-31 23:59:59")>
    <InlineData(CInt(regndb.globadbtype.continuenumber), "2000-01-01 00:00:00", "2000-01-02 00:00:00")>
    Public Sub SetTimespanfromDate_GivesThePeriodOfTheRegisterType(typ As Integer, fromdate As String, todate As String)
        Dim reg As New regndb("span", dir, regndb.dbtype.filebasedSqlLite)
        reg.DBInfos.dbtype = CType(typ, regndb.globadbtype)
        ' Preset span that only the continuenumber row expects to see unchanged.
        reg.DBInfos.TimespanFrom = New DateTime(2000, 1, 1)
        reg.DBInfos.Timespanto = New DateTime(2000, 1, 2)
        ' Thursday 29 February 2024, a leap day
        reg.SetTimespanfromDate(New DateTime(2024, 2, 29, 13, 5, 0))
        Assert.Equal(DateTime.Parse(fromdate), reg.DBInfos.TimespanFrom)
        Assert.Equal(DateTime.Parse(todate), reg.DBInfos.Timespanto)
    End Sub

    <Fact>
    Public Sub SqliteRegister_IsCreatedOpenedAndRead()
        Dim reg As New regndb("Nummernkreis1", dir, regndb.dbtype.filebasedSqlLite)
        Assert.False(reg.DB_Exists())
        ' Zero-based numbering with offset 5 and step 2. The file is the register name plus ".wnd"
        ' in the folder.
        Dim created = NewRegister("Nummernkreis1", regndb.globadbtype.numberpermonth, "R-<N_04_0>", regndb.globadboptions.ZeroBasedNumbers, 5, 2)
        Assert.True(File.Exists(Path.Combine(dir, "Nummernkreis1.wnd")))

        ' A second regndb, as the print engine makes one, reads the stored settings.
        reg = New regndb("Nummernkreis1", dir, regndb.dbtype.filebasedSqlLite)
        Assert.True(reg.DB_Exists())
        Assert.True(reg.DB_TableExists())
        Assert.True(reg.OpenDBInfo())
        Assert.Equal(regndb.globadbtype.numberpermonth, reg.DBInfos.dbtype)
        Assert.Equal("R-<N_04_0>", reg.DBInfos.RGnFormat)
        Assert.Equal(regndb.globadboptions.ZeroBasedNumbers, reg.DBInfos.dboptions)
        Assert.Equal(5L, reg.DBInfos.dbOffsetnr)
        Assert.Equal(2L, reg.DBInfos.dbIncrementStep)
        ' Compared as sortable strings, so only the date and time to the second must survive the
        ' round trip.
        Assert.Equal(created.DBInfos.dbcreateddate.ToString("s"), reg.DBInfos.dbcreateddate.ToString("s"))
        ' A fresh register reads successfully and holds no rows.
        Assert.True(reg.GetDatas(""))
        Assert.Equal(0, reg.mydatatable.Rows.Count)
    End Sub

    <Fact>
    Public Sub NextNumber_RestartsEachPeriod_WithTheOffsetOnlyInTheFirst()
        ' Offset 10, step 5, offset only in the first period. Day 1 gives 10+1 = 11, then 11+5 =
        ' 16. The next day restarts without the offset at 1, then 6. Width 1 in <N_01_0> does not
        ' cut "11".
        Dim reg = NewRegister("Tag", regndb.globadbtype.numberperdays, "<N_01_0>", regndb.globadboptions.OffsetOnlyFirstTimerange, 10, 5)
        Assert.Equal("11", reg.GetNextNumber(Now))
        Assert.Equal("16", reg.GetNextNumber(Now))
        Assert.Equal("1", reg.GetNextNumber(Now.AddDays(1)))
        Assert.Equal("6", reg.GetNextNumber(Now.AddDays(1)))
    End Sub

    <Fact>
    Public Sub NextNumber_ZeroBased_AddsTheOffsetInEveryPeriod()
        ' Zero-based with offset 10 and step 1. 2030 starts at 10+0 = 10, then 11. 2031 is a new
        ' period and starts at 10 again, because the offset applies in every period.
        Dim reg = NewRegister("Jahr", regndb.globadbtype.numberperyear, "<N_01_0>", regndb.globadboptions.ZeroBasedNumbers, 10)
        Assert.Equal("10", reg.GetNextNumber(New DateTime(2030, 5, 1)))
        Assert.Equal("11", reg.GetNextNumber(New DateTime(2030, 6, 1)))
        Assert.Equal("10", reg.GetNextNumber(New DateTime(2031, 1, 1)))
    End Sub

    <Fact>
    Public Sub Mssql_WithNoServer_AnswersFalseAndLogs()
        ' Port 1 on localhost with a 2-second timeout, so each connection attempt fails quickly.
        Dim reg As New regndb("Nummernkreis1", "Data Source=localhost,1;Initial Catalog=wpb;Connect Timeout=2", regndb.dbtype.MSSQL)
        Assert.False(reg.DB_Exists())
        Assert.False(reg.DB_CreateIfNotExists())
        Assert.False(reg.OpenDBInfo())
        ' On failure GetNextNumber answers "" instead of throwing, and both errors are logged.
        Assert.Equal("", reg.GetNextNumber(Now))
        Dim log = serialize.mylog.GetAllMessageAsString
        Assert.Contains("ERROR con_mssql.DB_TableExists:", log)
        Assert.Contains("ERROR con_mssql.NewEntry:", log)
    End Sub

    <Fact>
    Public Sub MyInputBox_TakesTheTextOnOK_AndNeedsItsMinimumLength()
        ' The Shown handler runs once the modal box is up. It records that OK starts disabled for
        ' empty text, then types and confirms. The trailing space must survive into TextInput.
        Dim box As New MyInputBox("Password:", "", "", True, True, True, 1, 32767, "")
        Dim okEnabledWhenEmpty As Boolean = True
        AddHandler box.Shown, Sub()
                                  okEnabledWhenEmpty = box.btn_ok.Enabled
                                  box.txt_input.Text = "geheim "
                                  box.btn_ok.PerformClick()
                              End Sub
        box.ShowDialog()
        Assert.False(okEnabledWhenEmpty)
        Assert.False(box.Canceled)
        Assert.Equal("geheim ", box.TextInput)

        ' Cancelling leaves TextInput at the default 5, as the string "5".
        box = New MyInputBox("Step", 5, "", False, True, True, 1, 32767, "0123456789")
        AddHandler box.Shown, Sub() box.btn_cancel.PerformClick()
        box.ShowDialog()
        Assert.True(box.Canceled)
        Assert.Equal("5", box.TextInput)
    End Sub

End Class

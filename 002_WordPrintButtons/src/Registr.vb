' Works out at start-up which licence tier the add-in runs under, and from that how many print
' buttons may be shown, whether stamping and numbering are allowed, and how many trial days
' remain. getregistr drives the process: it loads the settings once and assumes demo defaults. It
' then tries a "Free" marker, then a multi-token business code through checkfirmenlizenz, and
' finally a single numeric code through checkregcode, which is compared against a value computed
' from the volume serial number of drive C read via WMI. Results are published through module
' state (actualusertype, MaxPrintButtons) and fields of mysettings.mygeneralsett, so getregistr
' must run before anything reads them. A terminal-server session without a terminal-server licence
' is pushed back to an expired demo.
Option Explicit On
Option Strict Off
Imports System
Imports System.Management
Imports Microsoft.Win32

Module Registr
    Public debugmode As Boolean = False
    Public iniisok As Boolean
    Public useapi As Boolean = True 'cache usage of windows api = faster
    ''' <summary>
    ''' Button limit of the current tier; in this module it is only ever assigned one of the four
    ''' constants below.
    ''' </summary>
    Public MaxPrintButtons As Short
    ''' <summary>
    ''' Tier decided by getregistr; it stays demouser unless one of the licence checks succeeds.
    ''' </summary>
    Public actualusertype As usertype
    Public Const maxbuttonsdemo As Integer = 5
    Public Const maxbuttonsfreehome As Integer = 3
    Public Const maxbuttonsstandard As Integer = 8
    Public Const maxbuttonsadvanced As Integer = 24
	Public mywordversion As Integer
	Public mywordversionis64 As Boolean
	Public RegCodeChanged As Boolean
    Public changedsettings As Boolean
    Public Enum usertype
        demouser = 0
        freehomeuser = 1
        registrstandard = 2
        registadvanced = 3
    End Enum

    Public printerrors As Integer 'debug 

    Public Enum languages
        xenglish = 1
        xgerman = 2
    End Enum

    Public loadfremdapplication As Boolean 'conntect with external language generater programm

    ''' <summary>
    ''' Returns the numeric volume serial used to build the machine id; any exception is logged and
    ''' replaced by a fixed fallback, so callers always receive a number.
    ''' </summary>
    Function SerNum(ByRef Drive As String) As Long
        Try
            Dim Serial As Long = GetDriveSerialNumber("C:\")
            mylog.AddLogData("SerNum:", "Load drive info ok", False)
            Return Serial
        Catch ex As Exception
            mylog.AddLogData("SerNum:", ex.Message, True)
            Return 7031964
        End Try
    End Function

    Public Function CreateGUID() As String
        Return Guid.NewGuid().ToString()
    End Function

    ''' <summary>
    ''' Hands the string to Process.Start; on failure the user sees localized text 150 followed by
    ''' the quoted string and the exception message.
    ''' </summary>
    Public Sub pShell(ByVal sWhat As String)
        Try
            Process.Start(sWhat)
        Catch ex As Exception
            MsgBox(getlangtext(150) & "'" & sWhat & "'" & vbCrLf & vbCrLf & "[" & ex.Message & "]")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the settings file into mysettings only on the first call or when always is True;
    ''' iniisok records the completed load so later calls skip the file read.
    ''' </summary>
    Public Function loadsettings(ByVal pfad As String, ByVal always As Boolean) As Boolean
        If iniisok = False Or always Then
            CurrentSettingsLoadedFrom = Streamfromfile_WithXMLOverwrite(pfad, mysettings)
            iniisok = True
        End If
    End Function

    Public Function loadExternalButtonssettings(ByVal pfad As String) As Boolean
        If streamfromfile_without_xml_overwrite(pfad, extaernsettings) Then

        End If
    End Function

    ''' <summary>
    ''' Writes mysettings back to the same path getregistr loads from.
    ''' </summary>
    Public Function savesettings() As Boolean
        Return streamtofile(mysettings.loadavepathb, mysettings, False)
    End Function

    Private kapisp As String


    ''' <summary>
    ''' Decides the tier in a fixed order: Free marker, then business code, then single numeric
    ''' code, then the trial period, with terminal-server checks applied after the business and
    ''' single-code paths.
    ''' </summary>
    Public Sub getregistr()
        Dim Terminalversion As Boolean = False
        Dim isterminalserver As Boolean = False
        mylog.AddLogData("Settings:", "Loading", False)

        loadsettings(mysettings.loadavepathb, False)

        ' Demo defaults are set first, so any path that stops early still leaves a consistent
        ' 30-day, 5-button demo state.
        mysettings.mygeneralsett.daysleft = 30
        mysettings.mygeneralsett.myuniqueId = ""
        actualusertype = usertype.demouser
        MaxPrintButtons = maxbuttonsdemo

        ' A free install gets 3 buttons without stamping or numbering, and returns before the
        ' terminal-server and licence checks, so it is never downgraded by them.
        If mysettings.mygeneralsett.myregcodeuniqueId = "Free" Then
            mysettings.mygeneralsett.daysleft = 1
            actualusertype = usertype.freehomeuser
            MaxPrintButtons = maxbuttonsfreehome
            mysettings.mygeneralsett.Stampallowed = False
            mysettings.mygeneralsett.NummerierenErlaubt = False
            mysettings.mygeneralsett.myuniqueId = CStr(SerNum("c"))
            ' Pads the serial on the left and keeps the last 9 characters, e.g. serial 12345 gives
            ' "34654785212345" and then "785212345".
            mysettings.mygeneralsett.myuniqueId = Right("346547852" & Trim(mysettings.mygeneralsett.myuniqueId), 9)
            mylog.AddLogData("Licence:", "Free limited Version detected", False)
            Exit Sub
        End If


        Try
            If System.Windows.Forms.SystemInformation.TerminalServerSession Then
                mylog.AddLogData("GetRegistr:", "machine type ts", False)
                isterminalserver = True
            Else
                mylog.AddLogData("GetRegistr:", "machine type pc", False)
                isterminalserver = False
            End If
        Catch ex As Exception
            mylog.AddLogData("GetRegistr:", " 01 Can not read ts information", True)
            ' If the session type cannot be read, the machine is treated as a terminal server, the
            ' stricter case, so only a terminal-server licence passes.
            isterminalserver = True
        End Try


        ' A licence from UserSettings overrides the stored code; otherwise the stored code is
        ' kept, and only a blank one is filled from the all-users data.
        If UserSettings.License.Trim <> "" Then
            mylog.AddLogData("Licence:", " 02 Use general licence information from xml", False)
            mysettings.mygeneralsett.myregcodeuniqueId = UserSettings.License
        Else

            Try
                'read registko from alluser
                Dim testlicence As String = mysettings.mygeneralsett.myregcodeuniqueId
                If Trim(testlicence) = "" Then
                    mylog.AddLogData("Licence:", " 02 Search general licence information", False)

                    mysettings.mygeneralsett.myregcodeuniqueId = mysettings.GetRegdatsforAllUsers

                Else
                    mylog.AddLogData("Licence:", "Test user licence information", False)
                End If
            Catch ex As Exception
                mylog.AddLogData("Licence:", " 02 " & ex.Message, True)
            End Try

        End If
        ' Terminalversion is filled ByRef by the business check. Any business licence ends the
        ' method here, so checkregcode never runs for it; a non-terminal business licence in a
        ' terminal session becomes an expired demo.
        If checkfirmenlizenz(Terminalversion) Then
            If isterminalserver = True Then
                If Not Terminalversion Then
                    actualusertype = usertype.demouser
                    mysettings.mygeneralsett.daysleft = -60
                    mylog.AddLogData("Licence:", "This is not a Terminal Server license of Word Print Button. Please order www.vendor.example", True)
                End If
            End If
            Exit Sub
        End If

        Try

            Terminalversion = False

            mysettings.mygeneralsett.myuniqueId = CStr(SerNum("c"))


            mysettings.mygeneralsett.myuniqueId = Right("346547852" & Trim(mysettings.mygeneralsett.myuniqueId), 9)
            ' Prefixing "5" gives the 10-character id checkregcode works on, e.g. "5785212345" for
            ' the example above.
            mysettings.mygeneralsett.myuniqueId = "5" & mysettings.mygeneralsett.myuniqueId


            ' Needs myuniqueId built just above, because the expected code is computed from it.
            checkregcode()


            ' An install date before 2000 counts as unset, so the first run starts the trial clock
            ' now.
            If mysettings.installdate < CDate("1.1.2000") Then
                mysettings.installdate = Now
                mysettings.mygeneralsett._installdate = Now
            End If


            ' Trial days count down from the install date, e.g. installed 10 days ago gives 30 -
            ' 10 = 20; the value goes negative after the trial.
            mysettings.mygeneralsett.daysleft = 30 - DateDiff(DateInterval.Day, mysettings.installdate, Now().Date)

            ' A demo still inside its trial gets stamping and numbering and skips the
            ' terminal-server check below.
            If actualusertype = usertype.demouser And mysettings.mygeneralsett.daysleft > 0 Then
                mysettings.mygeneralsett.Stampallowed = True
                mysettings.mygeneralsett.NummerierenErlaubt = True
                MaxPrintButtons = maxbuttonsdemo
                mylog.AddLogData("Licence:", "Demoversion detected", False)
                Exit Sub
            End If

            ' Single-code licences have no terminal-server variant, so any terminal session
            ' reaching this point, licensed or with an expired demo, ends as an expired demo.
            If isterminalserver Then
                actualusertype = usertype.demouser
                MaxPrintButtons = maxbuttonsdemo
                mysettings.mygeneralsett.daysleft = -60
                mylog.AddLogData("Licence:", "This is not a Terminal Server license of Word Print Button. Please order www.vendor.example", True)
            End If
        Catch ex As Exception
            mylog.AddLogData("Licence:", " 03 " & ex.Message, True)
        End Try
    End Sub


    ''' <summary>
    ''' Validates a space-separated business code against four variants in the order advanced,
    ''' terminal advanced, standard, terminal standard; the first match sets the tier and terminal
    ''' flag and returns True.
    ''' </summary>
    Public Function checkfirmenlizenz(ByRef isterminalserverversion As Boolean) As Boolean
        Try
            Dim i As Long
            Dim dbleingabe As Long
            Dim checkstring As String
            Dim Divisorstd As Long
            Dim Divisoradv As Long
            Dim Divisorterm As Long
            Dim DivisorTermstd As Long
            Dim lic As Long
            Dim kapo As Long

            Dim lics() As String = Split(mysettings.mygeneralsett.myregcodeuniqueId, " ")
            ' At least three tokens are needed: the numeric first token plus two or more text
            ' tokens.
            If UBound(lics) < 2 Then
                Exit Function
            End If

            ' The first token holds eight check digits followed by the expected checksum; a
            ' non-numeric remainder throws and the Catch returns False.
            lic = Mid(Trim(lics(0)), 9)
            checkstring = Left(Trim(lics(0)), 8)

            ' Each variant derives its own divisor from the same eight digits; "/" divides in
            ' floating point and the result is rounded when stored back into the Long.
            Divisorstd = Val(checkstring) - 14000000
            Divisorstd = Divisorstd / 59

            Divisoradv = Val(checkstring) - 64000000
            Divisoradv = Divisoradv / 189

            Divisorterm = Val(checkstring) - 24000000
            Divisorterm = Divisorterm / 37


            DivisorTermstd = Val(checkstring) - 74000000
            DivisorTermstd = DivisorTermstd / 157

            'test adv lic
            dbleingabe = Divisoradv * 5

            kapo = 0

            ' Weighted sum over the remaining tokens: the character code of each token's first
            ' letter times a weight that starts at 5×divisor and grows by the divisor. Empty
            ' tokens from repeated spaces are skipped without advancing the weight.
            For i = 1 To UBound(lics)
                If Trim(lics(i)) <> "" Then
                    kapo = kapo + (Asc(Left(lics(i), 1)) * dbleingabe)

                    dbleingabe = dbleingabe + Divisoradv
                End If
            Next

            If kapo = lic Then
                mysettings.mygeneralsett.daysleft = 1
                ' On success myuniqueId no longer holds the machine id but the divisor followed by
                ' a tier description.
                mysettings.mygeneralsett.myuniqueId = Divisoradv.ToString & " Advanced Lizenzen"
                mysettings.mygeneralsett.Stampallowed = True
                mysettings.mygeneralsett.NummerierenErlaubt = True
                isterminalserverversion = False
                MaxPrintButtons = maxbuttonsadvanced
                actualusertype = usertype.registadvanced
                mylog.AddLogData("LicenceCheck.:", "Advanced-Version non ts detected", False)
                checkfirmenlizenz = True
                Exit Function
            End If

            '------------------------------------------------------------------ts advanced

            dbleingabe = DivisorTermstd * 5


            kapo = 0

            For i = 1 To UBound(lics)
                If Trim(lics(i)) <> "" Then
                    kapo = kapo + (Asc(Left(lics(i), 1)) * dbleingabe)

                    ' Both terminal-server variants advance the weight by twice the divisor
                    ' instead of once.
                    dbleingabe = dbleingabe + DivisorTermstd + DivisorTermstd
                End If
            Next

            If kapo = lic Then
                mysettings.mygeneralsett.daysleft = 1
                mysettings.mygeneralsett.myuniqueId = DivisorTermstd.ToString & "Terminal Server Advanced Lizenzen"
                mysettings.mygeneralsett.Stampallowed = True
                mysettings.mygeneralsett.NummerierenErlaubt = True
                isterminalserverversion = True
                checkfirmenlizenz = True
                MaxPrintButtons = maxbuttonsadvanced
                actualusertype = usertype.registadvanced
                mylog.AddLogData("LicenceCheck.:", "Advanced-Version ts detected", False)
                checkfirmenlizenz = True
                Exit Function
            End If

            '-----------------------------------------------------------ende ts adanced


            '----------------------------auf standard-version testen

            dbleingabe = Divisorstd * 5
            kapo = 0
            For i = 1 To UBound(lics)
                If Trim(lics(i)) <> "" Then
                    kapo = kapo + (Asc(Left(lics(i), 1)) * dbleingabe)

                    dbleingabe = dbleingabe + Divisorstd
                End If
            Next

            ' A standard business licence allows stamping but not numbering and gives 8 buttons.
            If kapo = lic Then
                mysettings.mygeneralsett.daysleft = 1
                mysettings.mygeneralsett.myuniqueId = Divisorstd.ToString & " Standard Lizenzen"
                mysettings.mygeneralsett.Stampallowed = True
                mysettings.mygeneralsett.NummerierenErlaubt = False
                isterminalserverversion = False
                checkfirmenlizenz = True
                MaxPrintButtons = maxbuttonsstandard
                actualusertype = usertype.registrstandard
                mylog.AddLogData("LicenceCheck.:", "Standard-Version non ts detected", False)
                checkfirmenlizenz = True
                Exit Function
            End If

            '----------------------------auf tsstandard-version testen

            dbleingabe = Divisorterm * 5
            kapo = 0
            For i = 1 To UBound(lics)
                If Trim(lics(i)) <> "" Then
                    kapo = kapo + (Asc(Left(lics(i), 1)) * dbleingabe)

                    dbleingabe = dbleingabe + Divisorterm + Divisorterm
                End If
            Next

            ' Last variant; if it also fails, the tier set earlier by getregistr is left unchanged
            ' and the result is False.
            If kapo = lic Then
                mysettings.mygeneralsett.daysleft = 1
                mysettings.mygeneralsett.myuniqueId = Divisorterm.ToString & " Terminal Server User Lizenz"
                mysettings.mygeneralsett.Stampallowed = True
                mysettings.mygeneralsett.NummerierenErlaubt = False
                isterminalserverversion = True
                checkfirmenlizenz = True
                MaxPrintButtons = maxbuttonsstandard
                actualusertype = usertype.registrstandard
                mylog.AddLogData("LicenceCheck.:", "Standard-Version ts detected", False)
                checkfirmenlizenz = True
                Exit Function
            End If
            mylog.AddLogData("LicenceCheck.:", "No bussin. license detected", False)
            checkfirmenlizenz = False
        Catch ex As Exception
            mylog.AddLogData("LicenceCheck.:", ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Resets to demo without stamping or numbering first, so every non-matching or failing path
    ''' leaves the demo state.
    ''' </summary>
    Public Function checkregcode() As Boolean
        'In .Net, the amount of binary data an integer variable can store is 2^32 = 4,294,967,296 (in decimal notation) or 0xffffffff (in hexadecimal notation)
        mysettings.mygeneralsett.Stampallowed = False
        mysettings.mygeneralsett.NummerierenErlaubt = False
        actualusertype = usertype.demouser
        Dim first, second, third, dword As Integer
        Try
            Dim i As Integer


            first = 0
            second = 0
            third = 0

            'calculate nmy random code
            For i = 1 To Len(mysettings.mygeneralsett.myuniqueId) - 3 Step 3


                ' With the 10-character id, i takes 1, 4 and 7, so characters 1–9 feed the three
                ' sums one group at a time and the tenth is never read; third also gains 5 per
                ' group.
                first = first + Asc(Mid(mysettings.mygeneralsett.myuniqueId, i, 1))
                second = second + Asc(Mid(mysettings.mygeneralsett.myuniqueId, i + 1, 1))
                third = third + Asc(Mid(mysettings.mygeneralsett.myuniqueId, i + 2, 1))
                third = third + 5
            Next
            dword = ((first * second) + third) * third

            ' Val takes only the leading numeric part of the stored code before comparing it with
            ' the computed value.
            If Val(mysettings.mygeneralsett.myregcodeuniqueId) = dword Then
                mysettings.mygeneralsett.Stampallowed = True
                mysettings.mygeneralsett.NummerierenErlaubt = False
                mylog.AddLogData("CheckRegCode:", "Standard-Version detected", False)
                MaxPrintButtons = maxbuttonsstandard
                actualusertype = usertype.registrstandard
                checkregcode = True
                Exit Function
            End If


            '------------------------------------------------------other way 

            first = 0
            second = 0
            third = 0

            For i = 1 To Len(mysettings.mygeneralsett.myuniqueId) - 3 Step 3
                ' Same loop with the character positions rotated between the sums; a match here
                ' grants the advanced tier instead of standard.
                first = first + Asc(Mid(mysettings.mygeneralsett.myuniqueId, i + 2, 1))
                second = second + Asc(Mid(mysettings.mygeneralsett.myuniqueId, i, 1))
                third = third + Asc(Mid(mysettings.mygeneralsett.myuniqueId, i + 1, 1))
                third = third + 5
            Next
            dword = ((first * second) + third) * third


            If Val(mysettings.mygeneralsett.myregcodeuniqueId) = dword Then
                checkregcode = True
                MaxPrintButtons = maxbuttonsadvanced
                actualusertype = usertype.registadvanced
                mysettings.mygeneralsett.Stampallowed = True
                mysettings.mygeneralsett.NummerierenErlaubt = True
                mylog.AddLogData("CheckRegCode:", "Advanced-Version detected", False)
                checkregcode = True
                Exit Function
            End If

            ' No match: the result stays False and the demo state from the start of the function
            ' stands.
            mylog.AddLogData("CheckRegCode:", "No license information", False)
            Exit Function

        Catch ex As Exception
            ' Any exception is logged, and the function returns False with the demo state already
            ' set.
            mylog.AddLogData("CheckRegCode:", ex.Message, True)
        End Try
    End Function

	''' <summary>
	''' Queries WMI for the volume serial of the given drive and returns it as a number, falling
	''' back to a fixed value when anything fails.
	''' </summary>
	Private Function GetDriveSerialNumber(drive As String) As Long
        Dim serialNumber As String = String.Empty

		Try
			' GetPathRoot("C:\") gives "C:\", and removing the backslash yields "C:", the form
			' Win32_LogicalDisk uses in its Name property.
			Dim driveName As String = System.IO.Path.GetPathRoot(drive).Replace("\", "")

			Dim queryString As String = "SELECT VolumeSerialNumber FROM Win32_LogicalDisk Where Name = '" & driveName & "'"

			Using search As New System.Management.ManagementObjectSearcher(queryString)
				Using results As ManagementObjectCollection = search.[Get]()
					For Each result As ManagementObject In results
						serialNumber = Convert.ToString(result("VolumeSerialNumber"))
						' VolumeSerialNumber arrives as a hexadecimal string; it is parsed as hex,
						' and the first matching disk decides the result.
						Dim realnumber As Long = Long.Parse(serialNumber, System.Globalization.NumberStyles.HexNumber)
						Return realnumber
					Next
				End Using
			End Using

			Return CLng(serialNumber)
		Catch
			' Any failure in the query or the conversion returns the fixed fallback, which is
			' converted to Long on return.
			Return "7031964"
		End Try
	End Function


End Module

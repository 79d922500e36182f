Imports DalleRa.QualaRio
Imports System.Management
Namespace Global.DalleRa
Friend Module NichtMehrVerwendet
	Public Class MyWMIQuery
		Public Shared myprinter As Printerinfos
		Public Shared mydriver As Driverinfos
		Public Shared Function Main(ByVal printername As String) As Integer
			' The backslash replace must run before the quote replace, or the backslash added in
			' front of each quote would be doubled again. A null name is queried as an empty one.
			Try
				' The ManagementObjectSearcher class is used to 
				' retrieve a collection of WMI objects based on 
				' the query passed to it. The objects retrieved 
				' are stored in a ManagementObjectCollection
				Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_Printer where Name = '" & If(printername, "").Replace("\", "\\").Replace("'", "\'") & "'")

				' Every match overwrites myprinter, so the last one wins; with no match the values
				' from any earlier call stay.
				For Each queryObj As ManagementObject In searcher.Get()
					myprinter.caption = queryObj("Caption").ToString()
					myprinter.name = queryObj("Name").ToString()
					myprinter.PortName = queryObj("PortName").ToString()
					myprinter.PrinterState = queryObj("PrinterState").ToString()
					' A null PrinterStatus converts to 0.
					myprinter.PrinterStatus = Convert.ToInt32(queryObj("PrinterStatus"))
					myprinter.Status = queryObj("Status").ToString()
					myprinter.DeviceID = queryObj("DeviceID").ToString()
					myprinter.DriverName = queryObj("DriverName").ToString()
					' The flags are reset first so that a failed read below leaves False rather
					' than an earlier printer's flags.
					myprinter.Direct = False
					myprinter.Local = False
					myprinter.network = False
					Try
						myprinter.Direct = queryObj("Direct").ToString().ToLower() = "true"
						myprinter.Local = queryObj("Local").ToString().ToLower() = "true"
						myprinter.network = queryObj("Network").ToString().ToLower() = "true"
					Catch ex As Exception
					End Try


				Next queryObj
			Catch err As ManagementException
				myprinter = New Printerinfos()
				Return 1
			End Try
			Try
				' The ManagementObjectSearcher class is used to 
				' retrieve a collection of WMI objects based on 
				' the query passed to it. The objects retrieved 
				' are stored in a ManagementObjectCollection
				Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PrinterDriver")

				' Only a driver whose Name starts with the printer's DriverName is kept.
				mydriver = New Driverinfos()
				For Each queryObj As ManagementObject In searcher.Get()
					If Not queryObj("Name").ToString().StartsWith(myprinter.DriverName & ",", StringComparison.OrdinalIgnoreCase) Then
						Continue For
					End If

					mydriver.ConfigFile = queryObj("ConfigFile").ToString()
					mydriver.DataFile = queryObj("DataFile").ToString()
					mydriver.DriverPath = queryObj("DriverPath").ToString()
					mydriver.HelpFile = ""
					' HelpFile may be null, and it then stays empty.
					If Not IsNothing(queryObj("HelpFile")) Then
						mydriver.HelpFile = queryObj("HelpFile").ToString()
					End If
					mydriver.Name = queryObj("Name").ToString()
					mydriver.Version = queryObj("Version").ToString()

				Next queryObj

			Catch err As ManagementException
				mydriver = New Driverinfos()
				Return 1
			End Try
		End Function
		Public Structure Driverinfos
			'Win32_PrinterDriver  class

			Public ConfigFile As String
			Public DataFile As String
			Public DriverPath As String
			Public HelpFile As String
			Public Name As String
			Public Version As String

		End Structure
		Public Structure Printerinfos
			Public caption As String
			Public name As String
			Public DeviceID As String
			Public network As Boolean
			Public PortName As String
			Public PrinterState As String
			Public PrinterStatus As Integer
			Public Status As String
			Public StatusInfo As String
			Public Direct As Boolean
			Public DriverName As String
			Public Local As Boolean
			Public Location As String
			Public ServerName As String

			'Win32_Printer class
		End Structure
	End Class

End Module
End Namespace

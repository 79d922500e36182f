' A plain stand-in for Add-in Express (the add-in module), written from the calls in AddinModule*.vb.
' The host side (HostApplication, RaiseAddinInitialize, RaiseAddinStartupComplete, RaiseNewDocument) is what a
' host program calls where Add-in Express would be driven by Office.
Imports System.ComponentModel
Imports Microsoft.Win32

Public Class ADXAddinModule
    Inherits Component

    Private mycontainer As IContainer

    Public Event AddinInitialize As EventHandler
    Public Event AddinStartupComplete As EventHandler

    Public Property AddinName As String
    Public Property SupportedApps As ADXOfficeHostApp
    ''' <summary>The host's application object; the host hands it over before it raises the start events.</summary>
    Public Property HostApplication As Object

    ''' <summary>0 for a 32-bit host, 64 for a 64-bit one (the host runs in this process).</summary>
    Public ReadOnly Property HostBitness As Integer
        Get
            Return If(Environment.Is64BitProcess, 64, 0)
        End Get
    End Property

    Public Overridable Function GetContainer() As IContainer
        If mycontainer Is Nothing Then mycontainer = New Container()
        Return mycontainer
    End Function

    ''' <summary>Removes the add-in's command bars from the host.</summary>
    Public Overridable Sub UninstallControls()
        For Each bar As ADXCommandBar In GetContainer().Components.OfType(Of ADXCommandBar)()
            bar.Disconnect()
        Next
    End Sub

    ''' <summary>The add-in's entry under Word's add-ins key: Software\Microsoft\Office\Word\Addins\ProgId.</summary>
    Public Shared Function AddinKey(t As Type) As String
        Dim progid = CType(Attribute.GetCustomAttribute(t, GetType(Runtime.InteropServices.ProgIdAttribute)), Runtime.InteropServices.ProgIdAttribute)
        Return "Software\Microsoft\Office\Word\Addins\" & If(progid Is Nothing, t.FullName, progid.Value)
    End Function

    Public Shared Sub ADXRegister(t As Type)
        Dim m = CType(Activator.CreateInstance(t), ADXAddinModule)
        Using k = Registry.CurrentUser.CreateSubKey(AddinKey(t))
            k.SetValue("FriendlyName", m.AddinName)
            k.SetValue("LoadBehavior", 3)
        End Using
        m.Dispose()
    End Sub

    Public Shared Sub ADXUnregister(t As Type)
        Dim m = CType(Activator.CreateInstance(t), ADXAddinModule)
        m.UninstallControls()
        m.Dispose()
        Registry.CurrentUser.DeleteSubKeyTree(AddinKey(t), False)
    End Sub

    ''' <summary>Host side: Word keeps the command bars the add-in created before (recorded under its key).</summary>
    Public Sub RaiseAddinInitialize()
        For Each bar As ADXCommandBar In GetContainer().Components.OfType(Of ADXCommandBar)()
            If bar.IsRecorded(Me) Then bar.Connect()
        Next
        RaiseEvent AddinInitialize(Me, EventArgs.Empty)
    End Sub

    Public Sub RaiseAddinStartupComplete()
        RaiseEvent AddinStartupComplete(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Host side: Word made a new document; every ADXWordAppEvents of the module hears of it.</summary>
    Public Sub RaiseNewDocument(doc As Object)
        For Each ev As ADXWordAppEvents In GetContainer().Components.OfType(Of ADXWordAppEvents)()
            ev.RaiseNewDocument(doc)
        Next
    End Sub
End Class

Public Class ADXWordAppEvents
    Inherits Component

    Public Event NewDocument(sender As Object, hostObj As Object)

    Public Sub New(container As IContainer)
        container.Add(Me)
    End Sub

    Public Sub RaiseNewDocument(doc As Object)
        RaiseEvent NewDocument(Me, doc)
    End Sub
End Class

Public Enum ADXOfficeHostApp
    ohaWord = 1
End Enum

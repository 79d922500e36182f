Partial Class fOptionb
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart5()
        Dim MyListItem1 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem2 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem3 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem4 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem5 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem6 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem7 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem8 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem9 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem10 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem11 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem12 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem13 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem14 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem15 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem16 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem17 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem18 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem19 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem20 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem21 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem22 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem23 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem24 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem25 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem26 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem27 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem28 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem29 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem30 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem31 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem32 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem33 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem34 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem35 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem36 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem37 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem38 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem39 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem40 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem41 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem42 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem43 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem44 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem45 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem46 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem47 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem48 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem49 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem50 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem51 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem52 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem53 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem54 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem55 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem56 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem57 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem58 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem59 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem60 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem61 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem62 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem63 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem64 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem65 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem66 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem67 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem68 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem69 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem70 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem71 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem72 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem73 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem74 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem75 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem76 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem77 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem78 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem79 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem80 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem81 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem82 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem83 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem84 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem85 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem86 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem87 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem88 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem89 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem90 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem91 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem92 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem93 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem94 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem95 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem96 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem97 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem98 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem99 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem100 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem101 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem102 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem103 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem104 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem105 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem106 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem107 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem108 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem109 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem110 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem111 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem112 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem113 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem114 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem115 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem116 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem117 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem118 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem119 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem120 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem121 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem122 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem123 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem124 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem125 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem126 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem127 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem128 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem129 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem130 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem131 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem132 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem133 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem134 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem135 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem136 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem137 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem138 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem139 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem140 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem141 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem142 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem143 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem144 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem145 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem146 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem147 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem148 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem149 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem150 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem151 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem152 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem153 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem154 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem155 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem156 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem157 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem158 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem159 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem160 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem161 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem162 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem163 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem164 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem165 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem166 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem167 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem168 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem169 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem170 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem171 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem172 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem173 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem174 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem175 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem176 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem177 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem178 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem179 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem180 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem181 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem182 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem183 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem184 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem185 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem186 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem187 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem188 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem189 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem190 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem191 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem192 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem193 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem194 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem195 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem196 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem197 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem198 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem199 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem200 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem201 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem202 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem203 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem204 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem205 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem206 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem207 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem208 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem209 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem210 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem211 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem212 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem213 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem214 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem215 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem216 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem217 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem218 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem219 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem220 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem221 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem222 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem223 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem224 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem225 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem226 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem227 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem228 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem229 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem230 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem231 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem232 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem233 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem234 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem235 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem236 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem237 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem238 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem239 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem240 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem241 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem242 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem243 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem244 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem245 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem246 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem247 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem248 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem249 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem250 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem251 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem252 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem253 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem254 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem255 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem256 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem257 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem258 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem259 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem260 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem261 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem262 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem263 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem264 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem265 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem266 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem267 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem268 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem269 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem270 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem271 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem272 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem273 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem274 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem275 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem276 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem277 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem278 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem279 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem280 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem281 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem282 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem283 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem284 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem285 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem286 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem287 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem288 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem289 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem290 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem291 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem292 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem293 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem294 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem295 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem296 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem297 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem298 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem299 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem300 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem301 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem302 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem303 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem304 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem305 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem306 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem307 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem308 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem309 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem310 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem311 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem312 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem313 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem314 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem315 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem316 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem317 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem318 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem319 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem320 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem321 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem322 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem323 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem324 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem325 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem326 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem327 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem328 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem329 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem330 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem331 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem332 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem333 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem334 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem335 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem336 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem337 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem338 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem339 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem340 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem341 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem342 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem343 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem344 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem345 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem346 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem347 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem348 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem349 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem350 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem351 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem352 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem353 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem354 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem355 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem356 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem357 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem358 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem359 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem360 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem361 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem362 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem363 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem364 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem365 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem366 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem367 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem368 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem369 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem370 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem371 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem372 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem373 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem374 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem375 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem376 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem377 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem378 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Me.cbo_saveas.Items.AddRange(New Object() {MyListItem1, MyListItem2, MyListItem3, MyListItem4, MyListItem5, MyListItem6, MyListItem7, MyListItem8, MyListItem9, MyListItem10, MyListItem11, MyListItem12, MyListItem13, MyListItem14, MyListItem15, MyListItem16, MyListItem17, MyListItem18, MyListItem19, MyListItem20, MyListItem21, MyListItem22, MyListItem23, MyListItem24, MyListItem25, MyListItem26, MyListItem27, MyListItem28, MyListItem29, MyListItem30, MyListItem31, MyListItem32, MyListItem33, MyListItem34, MyListItem35, MyListItem36, MyListItem37, MyListItem38, MyListItem39, MyListItem40, MyListItem41, MyListItem42, MyListItem43, MyListItem44, MyListItem45, MyListItem46, MyListItem47, MyListItem48, MyListItem49, MyListItem50, MyListItem51, MyListItem52, MyListItem53, MyListItem54})
        Me.cbo_saveas.Location = New System.Drawing.Point(143, 242)
        Me.cbo_saveas.Name = "cbo_saveas"
        Me.cbo_saveas.PopupListHeight = 200
        Me.cbo_saveas.Size = New System.Drawing.Size(488, 40)
        Me.cbo_saveas.TabIndex = 57
        '
        'lbl_saveasn
        '
        Me.lbl_saveasn.AutoSize = True
        Me.lbl_saveasn.BackColor = System.Drawing.Color.Transparent
        Me.lbl_saveasn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_saveasn.Location = New System.Drawing.Point(15, 219)
        Me.lbl_saveasn.Name = "lbl_saveasn"
        Me.lbl_saveasn.Size = New System.Drawing.Size(123, 16)
        Me.lbl_saveasn.TabIndex = 56
        Me.lbl_saveasn.Text = "Speichern unter"
        '
        'cbo_videotut
        '
        Me.cbo_videotut.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_videotut.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_videotut.FormattingEnabled = True
        Me.cbo_videotut.Items.AddRange(New Object() {MyListItem55, MyListItem56, MyListItem57, MyListItem58, MyListItem59, MyListItem60, MyListItem61, MyListItem62, MyListItem63, MyListItem64, MyListItem65, MyListItem66, MyListItem67, MyListItem68, MyListItem69, MyListItem70, MyListItem71, MyListItem72, MyListItem73, MyListItem74, MyListItem75, MyListItem76, MyListItem77, MyListItem78, MyListItem79, MyListItem80, MyListItem81, MyListItem82, MyListItem83, MyListItem84, MyListItem85, MyListItem86, MyListItem87, MyListItem88, MyListItem89, MyListItem90, MyListItem91, MyListItem92, MyListItem93, MyListItem94, MyListItem95, MyListItem96, MyListItem97, MyListItem98, MyListItem99, MyListItem100, MyListItem101, MyListItem102, MyListItem103, MyListItem104, MyListItem105, MyListItem106, MyListItem107, MyListItem108})
        Me.cbo_videotut.Location = New System.Drawing.Point(143, 390)
        Me.cbo_videotut.Name = "cbo_videotut"
        Me.cbo_videotut.PopupListHeight = 200
        Me.cbo_videotut.Size = New System.Drawing.Size(488, 40)
        Me.cbo_videotut.TabIndex = 55
        '
        'cbo_access
        '
        Me.cbo_access.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_access.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_access.FormattingEnabled = True
        Me.cbo_access.Items.AddRange(New Object() {MyListItem109, MyListItem110, MyListItem111, MyListItem112, MyListItem113, MyListItem114, MyListItem115, MyListItem116, MyListItem117, MyListItem118, MyListItem119, MyListItem120, MyListItem121, MyListItem122, MyListItem123, MyListItem124, MyListItem125, MyListItem126, MyListItem127, MyListItem128, MyListItem129, MyListItem130, MyListItem131, MyListItem132, MyListItem133, MyListItem134, MyListItem135, MyListItem136, MyListItem137, MyListItem138, MyListItem139, MyListItem140, MyListItem141, MyListItem142, MyListItem143, MyListItem144, MyListItem145, MyListItem146, MyListItem147, MyListItem148, MyListItem149, MyListItem150, MyListItem151, MyListItem152, MyListItem153, MyListItem154, MyListItem155, MyListItem156, MyListItem157, MyListItem158, MyListItem159, MyListItem160, MyListItem161, MyListItem162})
        Me.cbo_access.Location = New System.Drawing.Point(144, 176)
        Me.cbo_access.Name = "cbo_access"
        Me.cbo_access.PopupListHeight = 200
        Me.cbo_access.Size = New System.Drawing.Size(487, 40)
        Me.cbo_access.TabIndex = 54
        '
        'cbo_reg
        '
        Me.cbo_reg.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_reg.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_reg.FormattingEnabled = True
        Me.cbo_reg.Items.AddRange(New Object() {MyListItem163, MyListItem164, MyListItem165, MyListItem166, MyListItem167, MyListItem168, MyListItem169, MyListItem170, MyListItem171, MyListItem172, MyListItem173, MyListItem174, MyListItem175, MyListItem176, MyListItem177, MyListItem178, MyListItem179, MyListItem180, MyListItem181, MyListItem182, MyListItem183, MyListItem184, MyListItem185, MyListItem186, MyListItem187, MyListItem188, MyListItem189, MyListItem190, MyListItem191, MyListItem192, MyListItem193, MyListItem194, MyListItem195, MyListItem196, MyListItem197, MyListItem198, MyListItem199, MyListItem200, MyListItem201, MyListItem202, MyListItem203, MyListItem204, MyListItem205, MyListItem206, MyListItem207, MyListItem208, MyListItem209, MyListItem210, MyListItem211, MyListItem212, MyListItem213, MyListItem214, MyListItem215, MyListItem216})
        Me.cbo_reg.Location = New System.Drawing.Point(143, 315)
        Me.cbo_reg.Name = "cbo_reg"
        Me.cbo_reg.PopupListHeight = 200
        Me.cbo_reg.Size = New System.Drawing.Size(488, 40)
        Me.cbo_reg.TabIndex = 52
        '
        'lbl_reginfo
        '
        Me.lbl_reginfo.AutoSize = True
        Me.lbl_reginfo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_reginfo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_reginfo.Location = New System.Drawing.Point(15, 302)
        Me.lbl_reginfo.Name = "lbl_reginfo"
        Me.lbl_reginfo.Size = New System.Drawing.Size(118, 16)
        Me.lbl_reginfo.TabIndex = 51
        Me.lbl_reginfo.Text = "Registrierinfos:"
        '
        'lbl_video
        '
        Me.lbl_video.AutoSize = True
        Me.lbl_video.BackColor = System.Drawing.Color.Transparent
        Me.lbl_video.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_video.Location = New System.Drawing.Point(15, 360)
        Me.lbl_video.Name = "lbl_video"
        Me.lbl_video.Size = New System.Drawing.Size(171, 16)
        Me.lbl_video.TabIndex = 50
        Me.lbl_video.Text = "Online Video Tutorials:"
        '
        'cbo_protdoc
        '
        Me.cbo_protdoc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_protdoc.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_protdoc.FormattingEnabled = True
        Me.cbo_protdoc.Items.AddRange(New Object() {MyListItem217, MyListItem218, MyListItem219, MyListItem220, MyListItem221, MyListItem222, MyListItem223, MyListItem224, MyListItem225, MyListItem226, MyListItem227, MyListItem228, MyListItem229, MyListItem230, MyListItem231, MyListItem232, MyListItem233, MyListItem234, MyListItem235, MyListItem236, MyListItem237, MyListItem238, MyListItem239, MyListItem240, MyListItem241, MyListItem242, MyListItem243, MyListItem244, MyListItem245, MyListItem246, MyListItem247, MyListItem248, MyListItem249, MyListItem250, MyListItem251, MyListItem252, MyListItem253, MyListItem254, MyListItem255, MyListItem256, MyListItem257, MyListItem258, MyListItem259, MyListItem260, MyListItem261, MyListItem262, MyListItem263, MyListItem264, MyListItem265, MyListItem266, MyListItem267, MyListItem268, MyListItem269, MyListItem270})
        Me.cbo_protdoc.Location = New System.Drawing.Point(144, 130)
        Me.cbo_protdoc.Name = "cbo_protdoc"
        Me.cbo_protdoc.PopupListHeight = 200
        Me.cbo_protdoc.Size = New System.Drawing.Size(487, 40)
        Me.cbo_protdoc.TabIndex = 49
        '
        'cbo_toolbarart
        '
        Me.cbo_toolbarart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_toolbarart.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_toolbarart.FormattingEnabled = True
        Me.cbo_toolbarart.Items.AddRange(New Object() {MyListItem271, MyListItem272, MyListItem273, MyListItem274, MyListItem275, MyListItem276, MyListItem277, MyListItem278, MyListItem279, MyListItem280, MyListItem281, MyListItem282, MyListItem283, MyListItem284, MyListItem285, MyListItem286, MyListItem287, MyListItem288, MyListItem289, MyListItem290, MyListItem291, MyListItem292, MyListItem293, MyListItem294, MyListItem295, MyListItem296, MyListItem297, MyListItem298, MyListItem299, MyListItem300, MyListItem301, MyListItem302, MyListItem303, MyListItem304, MyListItem305, MyListItem306, MyListItem307, MyListItem308, MyListItem309, MyListItem310, MyListItem311, MyListItem312, MyListItem313, MyListItem314, MyListItem315, MyListItem316, MyListItem317, MyListItem318, MyListItem319, MyListItem320, MyListItem321, MyListItem322, MyListItem323, MyListItem324})
        Me.cbo_toolbarart.Location = New System.Drawing.Point(144, 84)
        Me.cbo_toolbarart.Name = "cbo_toolbarart"
        Me.cbo_toolbarart.PopupListHeight = 200
        Me.cbo_toolbarart.Size = New System.Drawing.Size(487, 40)
        Me.cbo_toolbarart.TabIndex = 48
        '
        'cbo_langsett
        '
        Me.cbo_langsett.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_langsett.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_langsett.FormattingEnabled = True
        Me.cbo_langsett.Items.AddRange(New Object() {MyListItem325, MyListItem326, MyListItem327, MyListItem328, MyListItem329, MyListItem330, MyListItem331, MyListItem332, MyListItem333, MyListItem334, MyListItem335, MyListItem336, MyListItem337, MyListItem338, MyListItem339, MyListItem340, MyListItem341, MyListItem342, MyListItem343, MyListItem344, MyListItem345, MyListItem346, MyListItem347, MyListItem348, MyListItem349, MyListItem350, MyListItem351, MyListItem352, MyListItem353, MyListItem354, MyListItem355, MyListItem356, MyListItem357, MyListItem358, MyListItem359, MyListItem360, MyListItem361, MyListItem362, MyListItem363, MyListItem364, MyListItem365, MyListItem366, MyListItem367, MyListItem368, MyListItem369, MyListItem370, MyListItem371, MyListItem372, MyListItem373, MyListItem374, MyListItem375, MyListItem376, MyListItem377, MyListItem378})
        Me.cbo_langsett.Location = New System.Drawing.Point(144, 38)
        Me.cbo_langsett.Name = "cbo_langsett"
        Me.cbo_langsett.PopupListHeight = 200
        Me.cbo_langsett.Size = New System.Drawing.Size(487, 40)
        Me.cbo_langsett.TabIndex = 47
        '
        'lbl_gensett
        '
        Me.lbl_gensett.AutoSize = True
        Me.lbl_gensett.BackColor = System.Drawing.Color.Transparent
        Me.lbl_gensett.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_gensett.Location = New System.Drawing.Point(15, 8)
        Me.lbl_gensett.Name = "lbl_gensett"
        Me.lbl_gensett.Size = New System.Drawing.Size(106, 16)
        Me.lbl_gensett.TabIndex = 0
        Me.lbl_gensett.Text = "Einstellungen"
        '
        'pnl_logtxt
        '
        Me.pnl_logtxt.Controls.Add(Me.chk_errlog)
        Me.pnl_logtxt.Controls.Add(Me.lbl_errorlog)
        Me.pnl_logtxt.Controls.Add(Me.TextBox1)
        Me.pnl_logtxt.Location = New System.Drawing.Point(1204, 4)
        Me.pnl_logtxt.Name = "pnl_logtxt"
        Me.pnl_logtxt.Size = New System.Drawing.Size(715, 490)
        Me.pnl_logtxt.TabIndex = 35
        Me.pnl_logtxt.Visible = False
        '
        'chk_errlog
        '
        Me.chk_errlog.AutoSize = True
        Me.chk_errlog.BackColor = System.Drawing.Color.Transparent
        Me.chk_errlog.Location = New System.Drawing.Point(53, 467)
        Me.chk_errlog.Name = "chk_errlog"
        Me.chk_errlog.Size = New System.Drawing.Size(57, 17)
        Me.chk_errlog.TabIndex = 37
        Me.chk_errlog.Text = "Debug"
        Me.chk_errlog.UseVisualStyleBackColor = False
        '
        'lbl_errorlog
        '
        Me.lbl_errorlog.AutoSize = True
        Me.lbl_errorlog.BackColor = System.Drawing.Color.Transparent
        Me.lbl_errorlog.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_errorlog.Location = New System.Drawing.Point(17, 9)
        Me.lbl_errorlog.Name = "lbl_errorlog"
        Me.lbl_errorlog.Size = New System.Drawing.Size(66, 16)
        Me.lbl_errorlog.TabIndex = 36
        Me.lbl_errorlog.Text = "Errorlog"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(508, 593)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(34, 16)
        Me.Button1.TabIndex = 37
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'pnl_buttons
        '
        Me.pnl_buttons.Controls.Add(Me.lb_buttons)
        Me.pnl_buttons.Controls.Add(Me.cbo_aufgaben)
        Me.pnl_buttons.Location = New System.Drawing.Point(40, 499)
        Me.pnl_buttons.Name = "pnl_buttons"
        Me.pnl_buttons.Size = New System.Drawing.Size(289, 260)
        Me.pnl_buttons.TabIndex = 38
        Me.pnl_buttons.Visible = False
        '
        'lb_buttons
        '
        Me.lb_buttons.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.lb_buttons.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_buttons.FormattingEnabled = True
        Me.lb_buttons.Location = New System.Drawing.Point(3, 33)
        Me.lb_buttons.Name = "lb_buttons"
        Me.lb_buttons.Size = New System.Drawing.Size(274, 204)
        Me.lb_buttons.TabIndex = 2
        '
        'cbo_aufgaben
        '
        Me.cbo_aufgaben.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbo_aufgaben.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    End Sub

End Class

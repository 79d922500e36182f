Imports System.ComponentModel
Imports DalleRa.QualaRio

Partial Class fOptionb
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim MyListItems1 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems2 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems3 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems4 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems5 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems6 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems7 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems8 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems9 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems10 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems11 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems12 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems13 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems14 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems15 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems16 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems17 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems18 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems19 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems20 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems21 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems22 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems23 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems24 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems25 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems26 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems27 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems28 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems29 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems30 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems31 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems32 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems33 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems34 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems35 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems36 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems37 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems38 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems39 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems40 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems41 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems42 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems43 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems44 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems45 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems46 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems47 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems48 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems49 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems50 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems51 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems52 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems53 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems54 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems55 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems56 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems57 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems58 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems59 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems60 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems61 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems62 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems63 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems64 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems65 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems66 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems67 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems68 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems69 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems70 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems71 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems72 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems73 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems74 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems75 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems76 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems77 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems78 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems79 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems80 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems81 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems82 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems83 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems84 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems85 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems86 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems87 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems88 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems89 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems90 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems91 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems92 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems93 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems94 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems95 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems96 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems97 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems98 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems99 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems100 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems101 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems102 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems103 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems104 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems105 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems106 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems107 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems108 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems109 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems110 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems111 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems112 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems113 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems114 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems115 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems116 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems117 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems118 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems119 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems120 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems121 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems122 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems123 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems124 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems125 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems126 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems127 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems128 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems129 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems130 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems131 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems132 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems133 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems134 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems135 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems136 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems137 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems138 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems139 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems140 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems141 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems142 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems143 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems144 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems145 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems146 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems147 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems148 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems149 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems150 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems151 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems152 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems153 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems154 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems155 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems156 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems157 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems158 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems159 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems160 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems161 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems162 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems163 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems164 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems165 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems166 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems167 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems168 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems169 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems170 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems171 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems172 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems173 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems174 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems175 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems176 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems177 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems178 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems179 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems180 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems181 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems182 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems183 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems184 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems185 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems186 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems187 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems188 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems189 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems190 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems191 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems192 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems193 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems194 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems195 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems196 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems197 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems198 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems199 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems200 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems201 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems202 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems203 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems204 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems205 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems206 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems207 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems208 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems209 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems210 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems211 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems212 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems213 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems214 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems215 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems216 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems217 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems218 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems219 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems220 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Me.Txt_NrFormat.Items.AddRange(New Object() {MyListItems1, MyListItems2, MyListItems3, MyListItems4, MyListItems5, MyListItems6, MyListItems7, MyListItems8, MyListItems9, MyListItems10, MyListItems11, MyListItems12, MyListItems13, MyListItems14, MyListItems15, MyListItems16, MyListItems17, MyListItems18, MyListItems19, MyListItems20, MyListItems21, MyListItems22, MyListItems23, MyListItems24, MyListItems25, MyListItems26, MyListItems27, MyListItems28, MyListItems29, MyListItems30, MyListItems31, MyListItems32, MyListItems33, MyListItems34, MyListItems35, MyListItems36, MyListItems37, MyListItems38, MyListItems39, MyListItems40, MyListItems41, MyListItems42, MyListItems43, MyListItems44, MyListItems45, MyListItems46, MyListItems47, MyListItems48, MyListItems49, MyListItems50, MyListItems51, MyListItems52, MyListItems53, MyListItems54, MyListItems55})
        Me.Txt_NrFormat.Location = New System.Drawing.Point(20, 178)
        Me.Txt_NrFormat.Name = "Txt_NrFormat"
        Me.Txt_NrFormat.SelectionStart = 0
        Me.Txt_NrFormat.Size = New System.Drawing.Size(610, 35)
        Me.Txt_NrFormat.TabIndex = 85
        '
        'lbl_nrformat
        '
        Me.lbl_nrformat.AutoSize = True
        Me.lbl_nrformat.BackColor = System.Drawing.Color.Transparent
        Me.lbl_nrformat.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nrformat.Location = New System.Drawing.Point(20, 160)
        Me.lbl_nrformat.Name = "lbl_nrformat"
        Me.lbl_nrformat.Size = New System.Drawing.Size(163, 16)
        Me.lbl_nrformat.TabIndex = 83
        Me.lbl_nrformat.Text = "Nummer Formatieren"
        '
        'lbl_numtyp
        '
        Me.lbl_numtyp.AutoSize = True
        Me.lbl_numtyp.BackColor = System.Drawing.Color.Transparent
        Me.lbl_numtyp.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_numtyp.Location = New System.Drawing.Point(20, 84)
        Me.lbl_numtyp.Name = "lbl_numtyp"
        Me.lbl_numtyp.Size = New System.Drawing.Size(227, 16)
        Me.lbl_numtyp.TabIndex = 82
        Me.lbl_numtyp.Text = "Nummernkreis Typ / Optionen"
        '
        'cbo_Nroptions
        '
        Me.cbo_Nroptions.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_Nroptions.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Nroptions.FormattingEnabled = True
        Me.cbo_Nroptions.HorizontalScrollbar = True
        Me.cbo_Nroptions.Items.AddRange(New Object() {MyListItems56, MyListItems57, MyListItems58, MyListItems59, MyListItems60, MyListItems61, MyListItems62, MyListItems63, MyListItems64, MyListItems65, MyListItems66, MyListItems67, MyListItems68, MyListItems69, MyListItems70, MyListItems71, MyListItems72, MyListItems73, MyListItems74, MyListItems75, MyListItems76, MyListItems77, MyListItems78, MyListItems79, MyListItems80, MyListItems81, MyListItems82, MyListItems83, MyListItems84, MyListItems85, MyListItems86, MyListItems87, MyListItems88, MyListItems89, MyListItems90, MyListItems91, MyListItems92, MyListItems93, MyListItems94, MyListItems95, MyListItems96, MyListItems97, MyListItems98, MyListItems99, MyListItems100, MyListItems101, MyListItems102, MyListItems103, MyListItems104, MyListItems105, MyListItems106, MyListItems107, MyListItems108, MyListItems109, MyListItems110})
        Me.cbo_Nroptions.Location = New System.Drawing.Point(20, 103)
        Me.cbo_Nroptions.Name = "cbo_Nroptions"
        Me.cbo_Nroptions.PopupListHeight = 200
        Me.cbo_Nroptions.Size = New System.Drawing.Size(610, 35)
        Me.cbo_Nroptions.TabIndex = 72
        '
        'cbo_NrFormate
        '
        Me.cbo_NrFormate.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_NrFormate.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_NrFormate.FormattingEnabled = True
        Me.cbo_NrFormate.HorizontalScrollbar = True
        Me.cbo_NrFormate.Items.AddRange(New Object() {MyListItems111, MyListItems112, MyListItems113, MyListItems114, MyListItems115, MyListItems116, MyListItems117, MyListItems118, MyListItems119, MyListItems120, MyListItems121, MyListItems122, MyListItems123, MyListItems124, MyListItems125, MyListItems126, MyListItems127, MyListItems128, MyListItems129, MyListItems130, MyListItems131, MyListItems132, MyListItems133, MyListItems134, MyListItems135, MyListItems136, MyListItems137, MyListItems138, MyListItems139, MyListItems140, MyListItems141, MyListItems142, MyListItems143, MyListItems144, MyListItems145, MyListItems146, MyListItems147, MyListItems148, MyListItems149, MyListItems150, MyListItems151, MyListItems152, MyListItems153, MyListItems154, MyListItems155, MyListItems156, MyListItems157, MyListItems158, MyListItems159, MyListItems160, MyListItems161, MyListItems162, MyListItems163, MyListItems164, MyListItems165})
        Me.cbo_NrFormate.Location = New System.Drawing.Point(20, 213)
        Me.cbo_NrFormate.Name = "cbo_NrFormate"
        Me.cbo_NrFormate.PopupListHeight = 200
        Me.cbo_NrFormate.Size = New System.Drawing.Size(610, 35)
        Me.cbo_NrFormate.TabIndex = 69
        '
        'lbl_nrconnect
        '
        Me.lbl_nrconnect.AutoSize = True
        Me.lbl_nrconnect.BackColor = System.Drawing.Color.Transparent
        Me.lbl_nrconnect.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nrconnect.Location = New System.Drawing.Point(20, 11)
        Me.lbl_nrconnect.Name = "lbl_nrconnect"
        Me.lbl_nrconnect.Size = New System.Drawing.Size(188, 16)
        Me.lbl_nrconnect.TabIndex = 65
        Me.lbl_nrconnect.Text = "Nummerkreis Datenbank"
        '
        'cbo_Nrconnection
        '
        Me.cbo_Nrconnection.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_Nrconnection.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Nrconnection.FormattingEnabled = True
        Me.cbo_Nrconnection.HorizontalScrollbar = True
        Me.cbo_Nrconnection.Items.AddRange(New Object() {MyListItems166, MyListItems167, MyListItems168, MyListItems169, MyListItems170, MyListItems171, MyListItems172, MyListItems173, MyListItems174, MyListItems175, MyListItems176, MyListItems177, MyListItems178, MyListItems179, MyListItems180, MyListItems181, MyListItems182, MyListItems183, MyListItems184, MyListItems185, MyListItems186, MyListItems187, MyListItems188, MyListItems189, MyListItems190, MyListItems191, MyListItems192, MyListItems193, MyListItems194, MyListItems195, MyListItems196, MyListItems197, MyListItems198, MyListItems199, MyListItems200, MyListItems201, MyListItems202, MyListItems203, MyListItems204, MyListItems205, MyListItems206, MyListItems207, MyListItems208, MyListItems209, MyListItems210, MyListItems211, MyListItems212, MyListItems213, MyListItems214, MyListItems215, MyListItems216, MyListItems217, MyListItems218, MyListItems219, MyListItems220})
        Me.cbo_Nrconnection.Location = New System.Drawing.Point(20, 32)
        Me.cbo_Nrconnection.Name = "cbo_Nrconnection"
        Me.cbo_Nrconnection.PopupListHeight = 200
        Me.cbo_Nrconnection.Size = New System.Drawing.Size(610, 35)
        Me.cbo_Nrconnection.TabIndex = 53
        '
        'fOptionb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1359, 623)
        Me.Controls.Add(Me.pnl_printer)
        Me.Controls.Add(Me.pnl_settings)
        Me.Controls.Add(Me.pnl_anzeige)
        Me.Controls.Add(Me.Pnl_NummernA)
        Me.Controls.Add(Me.pnl_stamps)
        Me.Controls.Add(Me.pnl_pdf)
        Me.Controls.Add(Me.pnl_dokument)
        Me.Controls.Add(Me.btn_passwordprot)
        Me.Controls.Add(Me._lblVersion_2)
        Me.Controls.Add(Me.pnl_stampsausw)
        Me.Controls.Add(Me._lblVersion_0)
        Me.Controls.Add(Me.pnl_logtxt)
        Me.Controls.Add(Me.cmd_help)
        Me.Controls.Add(Me.btn_customerhelp)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me._lblVersion_1)
        Me.Controls.Add(Me.lblwordvers)
        Me.Controls.Add(Me.OutBar2)
        Me.Controls.Add(Me.OutBar1)
        Me.Controls.Add(Me.pnl_buttons)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fOptionb"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Einstellungen"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_printer.ResumeLayout(False)
        Me.pnl_printer.PerformLayout()
        CType(Me.btnfirstpagestray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnzKop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_anzeige.ResumeLayout(False)
        Me.pnl_anzeige.PerformLayout()
        Me.pnl_dokument.ResumeLayout(False)
        Me.pnl_dokument.PerformLayout()
        CType(Me.txtsplitDok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_settings.ResumeLayout(False)
        Me.pnl_settings.PerformLayout()
        Me.pnl_logtxt.ResumeLayout(False)
        Me.pnl_logtxt.PerformLayout()
        Me.pnl_buttons.ResumeLayout(False)
        Me.pnl_pdf.ResumeLayout(False)
        Me.pnl_pdf.PerformLayout()
        CType(Me.nupd_to, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupd_from, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_stamps.ResumeLayout(False)
        Me.pnl_stamps.PerformLayout()
        Me.pnl_stamp_ownpic.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_stampdesigner.ResumeLayout(False)
        Me.pnl_stampdesigner.PerformLayout()
        CType(Me.trb_stampangel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_stamppreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_stamppos.ResumeLayout(False)
        Me.gb_stamppos.PerformLayout()
        Me.pnl_stampsausw.ResumeLayout(False)
        Me.Pnl_NummernA.ResumeLayout(False)
        Me.Pnl_NummernA.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

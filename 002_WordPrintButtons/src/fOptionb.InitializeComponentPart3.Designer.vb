Partial Class fOptionb
    Inherits System.Windows.Forms.Form

    'Wichtig: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim MyListItems1 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems2 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems3 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems4 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems5 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems6 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems7 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems8 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems9 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems10 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems11 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems12 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems13 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems14 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems15 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems16 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems17 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems18 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems19 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems20 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems21 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems22 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems23 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems24 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems25 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems26 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems27 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems28 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems29 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems30 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems31 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems32 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems33 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems34 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems35 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems36 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems37 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems38 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems39 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems40 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems41 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems42 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems43 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems44 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems45 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems46 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems47 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems48 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems49 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems50 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems51 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems52 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems53 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems54 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems55 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems56 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems57 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems58 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems59 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems60 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems61 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems62 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems63 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems64 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems65 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems66 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems67 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems68 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems69 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems70 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems71 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems72 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems73 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems74 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems75 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems76 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems77 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems78 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems79 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems80 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems81 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems82 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems83 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems84 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems85 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems86 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems87 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems88 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems89 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems90 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems91 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems92 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems93 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems94 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems95 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems96 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems97 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems98 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems99 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems100 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems101 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems102 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems103 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems104 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems105 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems106 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems107 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems108 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems109 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems110 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems111 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems112 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems113 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems114 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems115 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems116 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems117 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems118 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems119 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems120 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems121 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems122 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems123 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems124 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems125 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems126 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems127 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems128 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems129 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems130 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems131 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems132 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems133 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems134 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems135 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems136 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems137 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems138 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems139 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems140 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems141 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems142 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems143 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems144 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems145 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems146 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems147 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems148 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems149 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems150 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems151 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems152 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems153 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems154 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems155 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems156 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems157 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems158 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems159 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems160 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems161 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems162 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems163 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems164 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems165 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems166 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems167 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems168 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems169 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems170 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems171 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems172 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems173 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems174 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems175 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems176 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems177 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems178 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems179 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems180 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems181 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems182 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems183 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems184 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems185 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems186 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems187 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems188 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems189 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems190 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems191 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems192 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems193 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems194 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems195 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems196 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems197 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems198 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems199 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems200 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems201 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems202 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems203 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems204 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems205 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems206 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems207 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems208 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems209 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems210 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems211 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems212 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems213 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems214 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems215 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems216 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems217 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems218 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems219 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems220 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems221 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems222 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems223 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems224 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems225 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems226 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems227 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems228 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems229 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems230 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems231 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems232 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems233 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems234 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems235 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems236 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems237 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems238 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems239 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems240 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems241 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems242 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems243 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems244 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems245 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems246 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems247 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems248 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems249 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems250 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems251 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems252 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems253 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems254 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems255 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems256 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems257 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems258 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems259 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems260 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems261 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems262 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems263 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems264 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems265 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems266 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems267 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems268 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems269 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems270 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems271 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems272 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems273 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems274 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems275 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems276 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems277 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems278 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems279 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems280 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems281 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems282 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems283 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems284 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems285 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems286 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems287 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems288 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems289 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems290 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems291 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems292 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems293 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems294 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems295 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems296 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems297 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems298 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems299 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems300 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems301 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems302 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems303 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems304 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems305 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems306 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems307 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems308 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems309 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems310 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems311 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems312 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems313 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems314 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems315 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems316 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems317 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems318 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems319 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems320 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems321 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems322 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems323 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems324 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems325 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems326 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems327 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems328 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems329 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems330 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems331 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems332 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems333 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems334 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems335 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems336 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems337 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems338 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems339 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems340 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems341 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems342 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems343 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems344 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems345 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems346 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems347 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems348 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems349 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems350 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems351 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems352 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems353 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems354 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems355 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems356 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems357 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems358 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems359 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems360 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems361 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems362 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems363 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems364 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems365 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems366 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems367 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems368 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems369 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems370 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems371 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems372 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems373 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems374 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems375 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems376 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems377 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Dim MyListItems378 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems
        Me.lbl_aktion.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_aktion.Location = New System.Drawing.Point(12, 154)
        Me.lbl_aktion.Name = "lbl_aktion"
        Me.lbl_aktion.Size = New System.Drawing.Size(249, 16)
        Me.lbl_aktion.TabIndex = 79
        Me.lbl_aktion.Text = "Aktion die Ausgeführt werden soll"
        '
        'lbl_anztoolbar
        '
        Me.lbl_anztoolbar.AutoSize = True
        Me.lbl_anztoolbar.BackColor = System.Drawing.Color.Transparent
        Me.lbl_anztoolbar.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_anztoolbar.Location = New System.Drawing.Point(12, 8)
        Me.lbl_anztoolbar.Name = "lbl_anztoolbar"
        Me.lbl_anztoolbar.Size = New System.Drawing.Size(168, 16)
        Me.lbl_anztoolbar.TabIndex = 78
        Me.lbl_anztoolbar.Text = "Anzeige in der Toolbar"
        '
        'cb_advopt
        '
        Me.cb_advopt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb_advopt.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cb_advopt.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_advopt.FormattingEnabled = True
        Me.cb_advopt.Items.AddRange(New Object() {MyListItems1, MyListItems2, MyListItems3, MyListItems4, MyListItems5, MyListItems6, MyListItems7, MyListItems8, MyListItems9, MyListItems10, MyListItems11, MyListItems12, MyListItems13, MyListItems14, MyListItems15, MyListItems16, MyListItems17, MyListItems18, _
            MyListItems19, MyListItems20, MyListItems21, MyListItems22, MyListItems23, MyListItems24, MyListItems25, MyListItems26, MyListItems27, MyListItems28, MyListItems29, MyListItems30, MyListItems31, MyListItems32, MyListItems33, MyListItems34, MyListItems35, MyListItems36, _
            MyListItems37, MyListItems38, MyListItems39, MyListItems40, MyListItems41, MyListItems42, MyListItems43, MyListItems44, MyListItems45, MyListItems46, MyListItems47, MyListItems48, MyListItems49, MyListItems50, MyListItems51, MyListItems52, MyListItems53, MyListItems54})
        Me.cb_advopt.Location = New System.Drawing.Point(24, 384)
        Me.cb_advopt.Name = "cb_advopt"
        Me.cb_advopt.PopupListHeight = 200
        Me.cb_advopt.Size = New System.Drawing.Size(610, 35)
        Me.cb_advopt.TabIndex = 70
        '
        'txtMessage
        '
        Me.txtMessage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.txtMessage.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.FormattingEnabled = True
        Me.txtMessage.Items.AddRange(New Object() {MyListItems55, MyListItems56, MyListItems57, MyListItems58, MyListItems59, MyListItems60, MyListItems61, MyListItems62, MyListItems63, MyListItems64, MyListItems65, MyListItems66, MyListItems67, MyListItems68, MyListItems69, MyListItems70, MyListItems71, MyListItems72, _
            MyListItems73, MyListItems74, MyListItems75, MyListItems76, MyListItems77, MyListItems78, MyListItems79, MyListItems80, MyListItems81, MyListItems82, MyListItems83, MyListItems84, MyListItems85, MyListItems86, MyListItems87, MyListItems88, MyListItems89, MyListItems90, _
            MyListItems91, MyListItems92, MyListItems93, MyListItems94, MyListItems95, MyListItems96, MyListItems97, MyListItems98, MyListItems99, MyListItems100, MyListItems101, MyListItems102, MyListItems103, MyListItems104, MyListItems105, MyListItems106, MyListItems107, MyListItems108})
        Me.txtMessage.Location = New System.Drawing.Point(24, 291)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.SelectionStart = 0
        Me.txtMessage.Size = New System.Drawing.Size(610, 35)
        Me.txtMessage.TabIndex = 69
        '
        'txtTooltip
        '
        Me.txtTooltip.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.txtTooltip.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTooltip.FormattingEnabled = True
        Me.txtTooltip.Items.AddRange(New Object() {MyListItems109, MyListItems110, MyListItems111, MyListItems112, MyListItems113, MyListItems114, MyListItems115, MyListItems116, MyListItems117, MyListItems118, MyListItems119, MyListItems120, MyListItems121, MyListItems122, MyListItems123, MyListItems124, MyListItems125, MyListItems126, _
            MyListItems127, MyListItems128, MyListItems129, MyListItems130, MyListItems131, MyListItems132, MyListItems133, MyListItems134, MyListItems135, MyListItems136, MyListItems137, MyListItems138, MyListItems139, MyListItems140, MyListItems141, MyListItems142, MyListItems143, MyListItems144, _
            MyListItems145, MyListItems146, MyListItems147, MyListItems148, MyListItems149, MyListItems150, MyListItems151, MyListItems152, MyListItems153, MyListItems154, MyListItems155, MyListItems156, MyListItems157, MyListItems158, MyListItems159, MyListItems160, MyListItems161, MyListItems162})
        Me.txtTooltip.Location = New System.Drawing.Point(24, 112)
        Me.txtTooltip.Name = "txtTooltip"
        Me.txtTooltip.SelectionStart = 0
        Me.txtTooltip.Size = New System.Drawing.Size(610, 35)
        Me.txtTooltip.TabIndex = 68
        '
        'txtCaption
        '
        Me.txtCaption.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.txtCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaption.FormattingEnabled = True
        Me.txtCaption.Items.AddRange(New Object() {MyListItems163, MyListItems164, MyListItems165, MyListItems166, MyListItems167, MyListItems168, MyListItems169, MyListItems170, MyListItems171, MyListItems172, MyListItems173, MyListItems174, MyListItems175, MyListItems176, MyListItems177, MyListItems178, MyListItems179, MyListItems180, _
            MyListItems181, MyListItems182, MyListItems183, MyListItems184, MyListItems185, MyListItems186, MyListItems187, MyListItems188, MyListItems189, MyListItems190, MyListItems191, MyListItems192, MyListItems193, MyListItems194, MyListItems195, MyListItems196, MyListItems197, MyListItems198, _
            MyListItems199, MyListItems200, MyListItems201, MyListItems202, MyListItems203, MyListItems204, MyListItems205, MyListItems206, MyListItems207, MyListItems208, MyListItems209, MyListItems210, MyListItems211, MyListItems212, MyListItems213, MyListItems214, MyListItems215, MyListItems216})
        Me.txtCaption.Location = New System.Drawing.Point(24, 71)
        Me.txtCaption.Name = "txtCaption"
        Me.txtCaption.SelectionStart = 0
        Me.txtCaption.Size = New System.Drawing.Size(610, 35)
        Me.txtCaption.TabIndex = 67
        '
        'txtStamp
        '
        Me.txtStamp.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.txtStamp.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStamp.FormattingEnabled = True
        Me.txtStamp.HorizontalScrollbar = True
        Me.txtStamp.Items.AddRange(New Object() {MyListItems217, MyListItems218, MyListItems219, MyListItems220, MyListItems221, MyListItems222, MyListItems223, MyListItems224, MyListItems225, MyListItems226, MyListItems227, MyListItems228, MyListItems229, MyListItems230, MyListItems231, MyListItems232, MyListItems233, MyListItems234, _
            MyListItems235, MyListItems236, MyListItems237, MyListItems238, MyListItems239, MyListItems240, MyListItems241, MyListItems242, MyListItems243, MyListItems244, MyListItems245, MyListItems246, MyListItems247, MyListItems248, MyListItems249, MyListItems250, MyListItems251, MyListItems252, _
            MyListItems253, MyListItems254, MyListItems255, MyListItems256, MyListItems257, MyListItems258, MyListItems259, MyListItems260, MyListItems261, MyListItems262, MyListItems263, MyListItems264, MyListItems265, MyListItems266, MyListItems267, MyListItems268, MyListItems269, MyListItems270})
        Me.txtStamp.Location = New System.Drawing.Point(24, 251)
        Me.txtStamp.Name = "txtStamp"
        Me.txtStamp.PopupListHeight = 200
        Me.txtStamp.Size = New System.Drawing.Size(610, 35)
        Me.txtStamp.TabIndex = 66
        '
        'lstNaeButton
        '
        Me.lstNaeButton.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.lstNaeButton.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNaeButton.FormattingEnabled = True
        Me.lstNaeButton.HorizontalScrollbar = True
        Me.lstNaeButton.Items.AddRange(New Object() {MyListItems271, MyListItems272, MyListItems273, MyListItems274, MyListItems275, MyListItems276, MyListItems277, MyListItems278, MyListItems279, MyListItems280, MyListItems281, MyListItems282, MyListItems283, MyListItems284, MyListItems285, MyListItems286, MyListItems287, MyListItems288, _
            MyListItems289, MyListItems290, MyListItems291, MyListItems292, MyListItems293, MyListItems294, MyListItems295, MyListItems296, MyListItems297, MyListItems298, MyListItems299, MyListItems300, MyListItems301, MyListItems302, MyListItems303, MyListItems304, MyListItems305, MyListItems306, _
            MyListItems307, MyListItems308, MyListItems309, MyListItems310, MyListItems311, MyListItems312, MyListItems313, MyListItems314, MyListItems315, MyListItems316, MyListItems317, MyListItems318, MyListItems319, MyListItems320, MyListItems321, MyListItems322, MyListItems323, MyListItems324})
        Me.lstNaeButton.Location = New System.Drawing.Point(24, 212)
        Me.lstNaeButton.Name = "lstNaeButton"
        Me.lstNaeButton.PopupListHeight = 200
        Me.lstNaeButton.Size = New System.Drawing.Size(610, 35)
        Me.lstNaeButton.TabIndex = 63
        '
        'lstListPrintopt5
        '
        Me.lstListPrintopt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstListPrintopt5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.lstListPrintopt5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstListPrintopt5.FormattingEnabled = True
        Me.lstListPrintopt5.HorizontalScrollbar = True
        Me.lstListPrintopt5.Items.AddRange(New Object() {MyListItems325, MyListItems326, MyListItems327, MyListItems328, MyListItems329, MyListItems330, MyListItems331, MyListItems332, MyListItems333, MyListItems334, MyListItems335, MyListItems336, MyListItems337, MyListItems338, MyListItems339, MyListItems340, MyListItems341, MyListItems342, _
            MyListItems343, MyListItems344, MyListItems345, MyListItems346, MyListItems347, MyListItems348, MyListItems349, MyListItems350, MyListItems351, MyListItems352, MyListItems353, MyListItems354, MyListItems355, MyListItems356, MyListItems357, MyListItems358, MyListItems359, MyListItems360, _
            MyListItems361, MyListItems362, MyListItems363, MyListItems364, MyListItems365, MyListItems366, MyListItems367, MyListItems368, MyListItems369, MyListItems370, MyListItems371, MyListItems372, MyListItems373, MyListItems374, MyListItems375, MyListItems376, MyListItems377, MyListItems378})
        Me.lstListPrintopt5.Location = New System.Drawing.Point(24, 173)
        Me.lstListPrintopt5.Name = "lstListPrintopt5"
        Me.lstListPrintopt5.PopupListHeight = 200
        Me.lstListPrintopt5.Size = New System.Drawing.Size(610, 35)
        Me.lstListPrintopt5.TabIndex = 59
        '
        'cbxImage
        '
        Me.cbxImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbxImage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbxImage.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxImage.FormattingEnabled = True
    End Sub

End Class

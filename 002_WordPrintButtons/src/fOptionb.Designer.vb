Partial Friend Class fOptionb
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fOptionb))
		Dim GroupItem1 As sevSoft.OutBar.GroupItem = New sevSoft.OutBar.GroupItem
		Dim MenuItem1 As sevSoft.OutBar.MenuItem = New sevSoft.OutBar.MenuItem
		Dim MenuItem2 As sevSoft.OutBar.MenuItem = New sevSoft.OutBar.MenuItem
		Dim GroupItem2 As sevSoft.OutBar.GroupItem = New sevSoft.OutBar.GroupItem
		Dim GroupItem3 As sevSoft.OutBar.GroupItem = New sevSoft.OutBar.GroupItem
		Dim GroupItem4 As sevSoft.OutBar.GroupItem = New sevSoft.OutBar.GroupItem
		Dim GroupItem5 As sevSoft.OutBar.GroupItem = New sevSoft.OutBar.GroupItem
		Dim GroupItem6 As sevSoft.OutBar.GroupItem = New sevSoft.OutBar.GroupItem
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
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdAbort = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me._lblVersion_3 = New System.Windows.Forms.Label
		Me._lblVersion_2 = New System.Windows.Forms.Label
		Me._lblVersion_1 = New System.Windows.Forms.Label
		Me._lblVersion_0 = New System.Windows.Forms.Label
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.ImageList1 = New System.Windows.Forms.ImageList(components)
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
		Me.lblwordvers = New System.Windows.Forms.Label
		Me.OutBar1 = New sevSoft.OutBar
		Me.OutBar2 = New sevSoft.OutBar
		Me.pnl_printer = New System.Windows.Forms.Panel
		Me.lbl_printersett = New System.Windows.Forms.Label
		Me.lbl_prtsett = New System.Windows.Forms.Label
		Me.lbl_tray = New System.Windows.Forms.Label
		Me.lbl_prt = New System.Windows.Forms.Label
		Me.cbo_heften = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_color = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_aftticket = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_duplex = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.btnfirstpagestray = New System.Windows.Forms.NumericUpDown
		Me.cbo_befticket = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_hochform = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lstListOtherPageTray3 = New DalleRa.QualaRio.ComboBoxes.PrinterTrayCombobox
		Me.lstListPrinter1 = New DalleRa.QualaRio.ComboBoxes.PrinterCombobox
		Me.lstListFirstPageTray2 = New DalleRa.QualaRio.ComboBoxes.PrinterTrayCombobox
		Me.lbl_drucken = New System.Windows.Forms.Label
		Me.lblAnzKop = New System.Windows.Forms.Label
		Me.txtAnzKop = New System.Windows.Forms.NumericUpDown
		Me.ImageList_jrlists = New System.Windows.Forms.ImageList(components)
		Me.pnl_anzeige = New System.Windows.Forms.Panel
		Me.cb_falzm = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lbl_adv = New System.Windows.Forms.Label
		Me.lbl_aktion = New System.Windows.Forms.Label
		Me.lbl_anztoolbar = New System.Windows.Forms.Label
		Me.cb_advopt = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.txtMessage = New DalleRa.QualaRio.TextBoxes.TextBox
		Me.txtTooltip = New DalleRa.QualaRio.TextBoxes.TextBox
		Me.txtCaption = New DalleRa.QualaRio.TextBoxes.TextBox
		Me.txtStamp = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lstNaeButton = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lstListPrintopt5 = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbxImage = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.pnl_dokument = New System.Windows.Forms.Panel
		Me.cbo_scalepagesize = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lbl_propt = New System.Windows.Forms.Label
		Me.cbo_printoptions = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lstKonzeptdr = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.chksort = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lblsplitDok = New System.Windows.Forms.Label
		Me.txtsplitDok = New System.Windows.Forms.NumericUpDown
		Me.txtPrPages = New System.Windows.Forms.TextBox
		Me.lblPrPages = New System.Windows.Forms.Label
		Me.lstpages = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.pnl_settings = New System.Windows.Forms.Panel
		Me.cbo_saveas = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lbl_saveasn = New System.Windows.Forms.Label
		Me.cbo_videotut = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_access = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_reg = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lbl_reginfo = New System.Windows.Forms.Label
		Me.lbl_video = New System.Windows.Forms.Label
		Me.cbo_protdoc = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_toolbarart = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_langsett = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lbl_gensett = New System.Windows.Forms.Label
		Me.pnl_logtxt = New System.Windows.Forms.Panel
		Me.chk_errlog = New System.Windows.Forms.CheckBox
		Me.lbl_errorlog = New System.Windows.Forms.Label
		Me.Button1 = New System.Windows.Forms.Button
		Me.pnl_buttons = New System.Windows.Forms.Panel
		Me.lb_buttons = New DalleRa.QualaRio.ListBoxes.Listbox
		Me.cbo_aufgaben = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.btn_customerhelp = New System.Windows.Forms.Button
		Me.pnl_pdf = New System.Windows.Forms.Panel
		Me.lbl_bereich = New System.Windows.Forms.Label
		Me.lbl_opt = New System.Windows.Forms.Label
		Me.lbl_saveunt = New System.Windows.Forms.Label
		Me.cbo_wasver = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.nupd_to = New System.Windows.Forms.NumericUpDown
		Me.nupd_from = New System.Windows.Forms.NumericUpDown
		Me.lbl_pdfto = New System.Windows.Forms.Label
		Me.lbl_pdffrom = New System.Windows.Forms.Label
		Me.lstpagespdf = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_dfxpsopt = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_wordsaveopt = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.txt_path = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_fname3 = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_fname2 = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_fname1 = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lbl_saveas = New System.Windows.Forms.Label
		Me.cbo_filetype = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
		Me.cmd_help = New System.Windows.Forms.Button
		Me.pnl_stamps = New System.Windows.Forms.Panel
		Me.pnl_stamp_ownpic = New System.Windows.Forms.Panel
		Me.PictureBox2 = New System.Windows.Forms.PictureBox
		Me.pnl_stampdesigner = New System.Windows.Forms.Panel
		Me.trb_stampangel = New System.Windows.Forms.TrackBar
		Me.lbl_stamppreviewcolor = New System.Windows.Forms.Label
		Me.btn_stampstampcolorchoose = New System.Windows.Forms.Button
		Me.lbl_stamppreviewfont = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.btn_stampcolorchoose = New System.Windows.Forms.Button
		Me.txt_stamptext = New DalleRa.QualaRio.TextBoxes.TextBox
		Me.cbo_stampstyle = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.btn_stampfontchoose = New System.Windows.Forms.Button
		Me.pic_stamppreview = New System.Windows.Forms.PictureBox
		Me.cbo_stampsize = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lbl_stempeldesview = New System.Windows.Forms.Label
		Me.lbl_stempeleinfopt = New System.Windows.Forms.Label
		Me.cbo_stamppage = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.gb_stamppos = New System.Windows.Forms.GroupBox
		Me.txt_stampy = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.txt_stampx = New System.Windows.Forms.TextBox
		Me.cbo_stampposition = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.txt_stampname = New DalleRa.QualaRio.TextBoxes.TextBox
		Me.cbo_stamptype = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lbl_stamptype = New System.Windows.Forms.Label
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.pnl_stampsausw = New System.Windows.Forms.Panel
		Me.lb_buttonsst = New DalleRa.QualaRio.ListBoxes.Listbox
		Me.cbo_aufgabenst = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.FontDialog1 = New System.Windows.Forms.FontDialog
		Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
		Me.btn_passwordprot = New System.Windows.Forms.Button
		Me.Pnl_NummernA = New System.Windows.Forms.Panel
		Me.lbl_previewnummernkreis = New System.Windows.Forms.Label
		Me.btn_creatnummernkreis = New System.Windows.Forms.Button
		Me.Txt_NrFormat = New DalleRa.QualaRio.TextBoxes.TextBox
		Me.lbl_nrformat = New System.Windows.Forms.Label
		Me.lbl_numtyp = New System.Windows.Forms.Label
		Me.cbo_Nroptions = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.cbo_NrFormate = New DalleRa.QualaRio.ComboBoxes.Combobox
		Me.lbl_nrconnect = New System.Windows.Forms.Label
		Me.cbo_Nrconnection = New DalleRa.QualaRio.ComboBoxes.Combobox
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnl_printer.SuspendLayout()
		CType(Me.btnfirstpagestray, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAnzKop, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnl_anzeige.SuspendLayout()
		Me.pnl_dokument.SuspendLayout()
		CType(Me.txtsplitDok, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnl_settings.SuspendLayout()
		Me.pnl_logtxt.SuspendLayout()
		Me.pnl_buttons.SuspendLayout()
		Me.pnl_pdf.SuspendLayout()
		CType(Me.nupd_to, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nupd_from, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnl_stamps.SuspendLayout()
		Me.pnl_stamp_ownpic.SuspendLayout()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnl_stampdesigner.SuspendLayout()
		CType(Me.trb_stampangel, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pic_stamppreview, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gb_stamppos.SuspendLayout()
		Me.pnl_stampsausw.SuspendLayout()
		Me.Pnl_NummernA.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdAbort
		'
		Me.cmdAbort.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAbort.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAbort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAbort.Location = New System.Drawing.Point(736, 593)
		Me.cmdAbort.Name = "cmdAbort"
		Me.cmdAbort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAbort.Size = New System.Drawing.Size(83, 23)
		Me.cmdAbort.TabIndex = 2001
		Me.cmdAbort.Tag = "109"
		Me.cmdAbort.Text = "&Abbrechen"
		Me.cmdAbort.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(825, 593)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(83, 23)
		Me.cmdOK.TabIndex = 2000
		Me.cmdOK.Tag = "108"
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'_lblVersion_3
		'
		Me._lblVersion_3.BackColor = System.Drawing.Color.Transparent
		Me._lblVersion_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVersion_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblVersion_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._lblVersion_3.Location = New System.Drawing.Point(33, 132)
		Me._lblVersion_3.Name = "_lblVersion_3"
		Me._lblVersion_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVersion_3.Size = New System.Drawing.Size(113, 17)
		Me._lblVersion_3.TabIndex = 5
		Me._lblVersion_3.Text = "www.zenvilio.example"
		'
		'_lblVersion_2
		'
		Me._lblVersion_2.BackColor = System.Drawing.Color.Transparent
		Me._lblVersion_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVersion_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVersion_2.Location = New System.Drawing.Point(9, 610)
		Me._lblVersion_2.Name = "_lblVersion_2"
		Me._lblVersion_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVersion_2.Size = New System.Drawing.Size(256, 17)
		Me._lblVersion_2.TabIndex = 4
		Me._lblVersion_2.Text = "Copyright (C) 2008-2017 NorteRel"
		'
		'_lblVersion_1
		'
		Me._lblVersion_1.BackColor = System.Drawing.Color.Transparent
		Me._lblVersion_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVersion_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVersion_1.Location = New System.Drawing.Point(288, 592)
		Me._lblVersion_1.Name = "_lblVersion_1"
		Me._lblVersion_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVersion_1.Size = New System.Drawing.Size(125, 17)
		Me._lblVersion_1.TabIndex = 3
		Me._lblVersion_1.Text = "Version 1.0 Build 1"
		'
		'_lblVersion_0
		'
		Me._lblVersion_0.BackColor = System.Drawing.Color.Transparent
		Me._lblVersion_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblVersion_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblVersion_0.Location = New System.Drawing.Point(9, 592)
		Me._lblVersion_0.Name = "_lblVersion_0"
		Me._lblVersion_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblVersion_0.Size = New System.Drawing.Size(177, 17)
		Me._lblVersion_0.TabIndex = 2
		Me._lblVersion_0.Text = "NorteRel Word-Print-Buttons"
		'
		'TextBox1
		'
		Me.TextBox1.Location = New System.Drawing.Point(53, 35)
		Me.TextBox1.Multiline = True
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.TextBox1.Size = New System.Drawing.Size(617, 426)
		Me.TextBox1.TabIndex = 34
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = My.Resources.Resources.WizImageSmall
		Me.PictureBox1.Location = New System.Drawing.Point(36, 48)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(85, 81)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.PictureBox1.TabIndex = 28
		Me.PictureBox1.TabStop = False
		'
		'ImageList1
		'
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
		Me.ImageList1.Images.SetKeyName(0, "1_170.ico")
		Me.ImageList1.Images.SetKeyName(1, "3_4_64.ico")
		Me.ImageList1.Images.SetKeyName(2, "4_140.ico")
		Me.ImageList1.Images.SetKeyName(3, "5_141.ico")
		Me.ImageList1.Images.SetKeyName(4, "6_168.ico")
		Me.ImageList1.Images.SetKeyName(5, "7_169.ico")
		Me.ImageList1.Images.SetKeyName(6, "8_252.ico")
		Me.ImageList1.Images.SetKeyName(7, "9_272.ico")
		Me.ImageList1.Images.SetKeyName(8, "10_311.ico")
		Me.ImageList1.Images.SetKeyName(9, "11_network printer.ico")
		Me.ImageList1.Images.SetKeyName(10, "12_print to disk.ico")
		Me.ImageList1.Images.SetKeyName(11, "13_printer.ico")
		Me.ImageList1.Images.SetKeyName(12, "14_17.ico")
		Me.ImageList1.Images.SetKeyName(13, "15_61.ico")
		Me.ImageList1.Images.SetKeyName(14, "16_62.ico")
		Me.ImageList1.Images.SetKeyName(15, "17_82.ico")
		Me.ImageList1.Images.SetKeyName(16, "18_83.ico")
		Me.ImageList1.Images.SetKeyName(17, "19_84.ico")
		Me.ImageList1.Images.SetKeyName(18, "20_eject media.ico")
		Me.ImageList1.Images.SetKeyName(19, "24_4.ico")
		Me.ImageList1.Images.SetKeyName(20, "25_5.ico")
		Me.ImageList1.Images.SetKeyName(21, "27_7.ico")
		Me.ImageList1.Images.SetKeyName(22, "28_22.ico")
		Me.ImageList1.Images.SetKeyName(23, "29_71.ico")
		Me.ImageList1.Images.SetKeyName(24, "30_70.ico")
		Me.ImageList1.Images.SetKeyName(25, "32_SIGNL.ICO")
		Me.ImageList1.Images.SetKeyName(26, "33_RESENDL.ICO")
		Me.ImageList1.Images.SetKeyName(27, "34_REMOTEL.ICO")
		Me.ImageList1.Images.SetKeyName(28, "35_mail.ico")
		Me.ImageList1.Images.SetKeyName(29, "36_open mail.ico")
		Me.ImageList1.Images.SetKeyName(30, "37_send receive.ico")
		Me.ImageList1.Images.SetKeyName(31, "40_world doc.ico")
		Me.ImageList1.Images.SetKeyName(32, "41_ACTIVITL.ICO")
		Me.ImageList1.Images.SetKeyName(33, "42_pdf.gif")
		Me.ImageList1.Images.SetKeyName(34, "43_pdf.gif")
		Me.ImageList1.Images.SetKeyName(35, "44_pdf.png")
		Me.ImageList1.Images.SetKeyName(36, "45_save1.jpg")
		Me.ImageList1.Images.SetKeyName(37, "46_save3.jpg")
		Me.ImageList1.Images.SetKeyName(38, "47_save4.jpg")
		Me.ImageList1.Images.SetKeyName(39, "48_save5.jpg")
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'lblwordvers
		'
		Me.lblwordvers.BackColor = System.Drawing.Color.Transparent
		Me.lblwordvers.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblwordvers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblwordvers.Location = New System.Drawing.Point(288, 610)
		Me.lblwordvers.Name = "lblwordvers"
		Me.lblwordvers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblwordvers.Size = New System.Drawing.Size(79, 17)
		Me.lblwordvers.TabIndex = 24
		Me.lblwordvers.Text = "Word --"
		'
		'OutBar1
		'
		Me.OutBar1.Group = 1
		Me.OutBar1.GroupBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(89, Byte), Integer))
		Me.OutBar1.GroupFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupItem1.BackColorFrom = System.Drawing.Color.Empty
		GroupItem1.BackColorTo = System.Drawing.Color.Empty
		GroupItem1.ForeColor = System.Drawing.Color.Empty
		GroupItem1.Key = "allgem"
		MenuItem1.ForeColor = System.Drawing.Color.Empty
		MenuItem1.Key = "einstellungen"
		MenuItem1.Text = "Einstellungen"
		MenuItem2.ForeColor = System.Drawing.Color.Empty
		MenuItem2.Image = My.Resources.Resources.WizImageSmall
		MenuItem2.Key = "aufzeichnung"
		MenuItem2.Text = "Aufzeichnug"
		GroupItem1.MenuItems.Add(MenuItem1)
		GroupItem1.MenuItems.Add(MenuItem2)
		GroupItem1.Style = sevSoft.OutBar.GroupItem.GroupStyle.Menu
		GroupItem1.Text = "Allgemein"
		GroupItem2.BackColorFrom = System.Drawing.Color.Empty
		GroupItem2.BackColorTo = System.Drawing.Color.Empty
		GroupItem2.ForeColor = System.Drawing.Color.Empty
		GroupItem2.ItemDisplayStyle = sevSoft.OutBar.GroupItem.DisplayStyle.SmallIcon
		GroupItem2.Key = "buttons"
		GroupItem2.Style = sevSoft.OutBar.GroupItem.GroupStyle.Menu
		GroupItem2.Text = "Print Buttons"
		GroupItem3.BackColorFrom = System.Drawing.Color.Empty
		GroupItem3.BackColorTo = System.Drawing.Color.Empty
		GroupItem3.ForeColor = System.Drawing.Color.Empty
		GroupItem3.Key = "stamps"
		GroupItem3.Text = "Wasserzeichen/Stempel"
		Me.OutBar1.GroupItems.Add(GroupItem1)
		Me.OutBar1.GroupItems.Add(GroupItem2)
		Me.OutBar1.GroupItems.Add(GroupItem3)
		Me.OutBar1.GroupStartUp = 1
		Me.OutBar1.ItemSize = New System.Drawing.Size(40, 40)
		Me.OutBar1.LoadDefaults = False
		Me.OutBar1.Location = New System.Drawing.Point(12, 12)
		Me.OutBar1.Name = "OutBar1"
		Me.OutBar1.Size = New System.Drawing.Size(101, 154)
		Me.OutBar1.TabIndex = 1
		Me.OutBar1.Text = "OutBar1"
		Me.OutBar1.ToolTipInitialDelay = 1000
		Me.OutBar1.ToolTipIsBalloon = True
		'
		'OutBar2
		'
		Me.OutBar2.Group = 1
		Me.OutBar2.GroupBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(89, Byte), Integer))
		Me.OutBar2.GroupFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupItem4.BackColorFrom = System.Drawing.Color.Empty
		GroupItem4.BackColorTo = System.Drawing.Color.Empty
		GroupItem4.ForeColor = System.Drawing.Color.Empty
		GroupItem4.ItemDisplayStyle = sevSoft.OutBar.GroupItem.DisplayStyle.SmallIcon
		GroupItem4.Key = "button"
		GroupItem4.Text = "Button Anzeige und Aktion"
		GroupItem5.BackColorFrom = System.Drawing.Color.Empty
		GroupItem5.BackColorTo = System.Drawing.Color.Empty
		GroupItem5.ForeColor = System.Drawing.Color.Empty
		GroupItem5.Style = sevSoft.OutBar.GroupItem.GroupStyle.Menu
		GroupItem5.Text = "Verwendeter Drucker "
		GroupItem6.BackColorFrom = System.Drawing.Color.Empty
		GroupItem6.BackColorTo = System.Drawing.Color.Empty
		GroupItem6.ForeColor = System.Drawing.Color.Empty
		GroupItem6.Text = " Einstellungen"
		Me.OutBar2.GroupItems.Add(GroupItem4)
		Me.OutBar2.GroupItems.Add(GroupItem5)
		Me.OutBar2.GroupItems.Add(GroupItem6)
		Me.OutBar2.GroupStartUp = 1
		Me.OutBar2.ItemSize = New System.Drawing.Size(40, 40)
		Me.OutBar2.LoadDefaults = False
		Me.OutBar2.Location = New System.Drawing.Point(12, 172)
		Me.OutBar2.Name = "OutBar2"
		Me.OutBar2.Size = New System.Drawing.Size(101, 136)
		Me.OutBar2.TabIndex = 6
		Me.OutBar2.Text = "OutBar2"
		Me.OutBar2.ToolTipInitialDelay = 1000
		Me.OutBar2.ToolTipIsBalloon = True
		'
		'pnl_printer
		'
		Me.pnl_printer.Controls.Add(Me.lbl_printersett)
		Me.pnl_printer.Controls.Add(Me.lbl_prtsett)
		Me.pnl_printer.Controls.Add(Me.lbl_tray)
		Me.pnl_printer.Controls.Add(Me.lbl_prt)
		Me.pnl_printer.Controls.Add(Me.cbo_heften)
		Me.pnl_printer.Controls.Add(Me.cbo_color)
		Me.pnl_printer.Controls.Add(Me.cbo_aftticket)
		Me.pnl_printer.Controls.Add(Me.cbo_duplex)
		Me.pnl_printer.Controls.Add(Me.btnfirstpagestray)
		Me.pnl_printer.Controls.Add(Me.cbo_befticket)
		Me.pnl_printer.Controls.Add(Me.cbo_hochform)
		Me.pnl_printer.Controls.Add(Me.lstListOtherPageTray3)
		Me.pnl_printer.Controls.Add(Me.lstListPrinter1)
		Me.pnl_printer.Controls.Add(Me.lstListFirstPageTray2)
		Me.pnl_printer.Location = New System.Drawing.Point(795, 7)
		Me.pnl_printer.Name = "pnl_printer"
		Me.pnl_printer.Size = New System.Drawing.Size(659, 489)
		Me.pnl_printer.TabIndex = 30
		Me.pnl_printer.Visible = False
		'
		'lbl_printersett
		'
		Me.lbl_printersett.AutoSize = True
		Me.lbl_printersett.BackColor = System.Drawing.Color.Transparent
		Me.lbl_printersett.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_printersett.Location = New System.Drawing.Point(12, 299)
		Me.lbl_printersett.Name = "lbl_printersett"
		Me.lbl_printersett.Size = New System.Drawing.Size(162, 16)
		Me.lbl_printersett.TabIndex = 79
		Me.lbl_printersett.Text = "Druckereinstellungen"
		'
		'lbl_prtsett
		'
		Me.lbl_prtsett.AutoSize = True
		Me.lbl_prtsett.BackColor = System.Drawing.Color.Transparent
		Me.lbl_prtsett.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_prtsett.Location = New System.Drawing.Point(12, 203)
		Me.lbl_prtsett.Name = "lbl_prtsett"
		Me.lbl_prtsett.Size = New System.Drawing.Size(285, 16)
		Me.lbl_prtsett.TabIndex = 78
		Me.lbl_prtsett.Text = "Optionale Druckertreibereinstellungen"
		'
		'lbl_tray
		'
		Me.lbl_tray.AutoSize = True
		Me.lbl_tray.BackColor = System.Drawing.Color.Transparent
		Me.lbl_tray.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_tray.Location = New System.Drawing.Point(15, 88)
		Me.lbl_tray.Name = "lbl_tray"
		Me.lbl_tray.Size = New System.Drawing.Size(282, 16)
		Me.lbl_tray.TabIndex = 73
		Me.lbl_tray.Text = "Schachtwahl für erste und Folgeseiten"
		'
		'lbl_prt
		'
		Me.lbl_prt.AutoSize = True
		Me.lbl_prt.BackColor = System.Drawing.Color.Transparent
		Me.lbl_prt.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_prt.Location = New System.Drawing.Point(12, 8)
		Me.lbl_prt.Name = "lbl_prt"
		Me.lbl_prt.Size = New System.Drawing.Size(68, 16)
		Me.lbl_prt.TabIndex = 77
		Me.lbl_prt.Text = "Drucker "
		'
		'cbo_heften
		'
		Me.cbo_heften.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
		Me.cbo_heften.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_heften.FormattingEnabled = True
		Me.cbo_heften.HorizontalScrollbar = True
		Me.cbo_heften.Items.AddRange(New Object() {MyListItems1, MyListItems2, MyListItems3, MyListItems4, MyListItems5, MyListItems6, MyListItems7, MyListItems8, MyListItems9, MyListItems10, MyListItems11, MyListItems12, MyListItems13, MyListItems14, MyListItems15, MyListItems16, MyListItems17, MyListItems18, MyListItems19, MyListItems20, MyListItems21, MyListItems22, MyListItems23, MyListItems24, MyListItems25, MyListItems26, MyListItems27, MyListItems28, MyListItems29, MyListItems30, MyListItems31, MyListItems32, MyListItems33, MyListItems34, MyListItems35, MyListItems36, MyListItems37, MyListItems38, MyListItems39, MyListItems40, MyListItems41, MyListItems42, MyListItems43, MyListItems44, MyListItems45, MyListItems46, MyListItems47, MyListItems48, MyListItems49, MyListItems50, MyListItems51, MyListItems52, MyListItems53, MyListItems54})
		Me.cbo_heften.Location = New System.Drawing.Point(30, 446)
		Me.cbo_heften.Name = "cbo_heften"
		Me.cbo_heften.PopupListHeight = 200
		Me.cbo_heften.Size = New System.Drawing.Size(610, 35)
		Me.cbo_heften.TabIndex = 76
		'
		'cbo_color
		'
		Me.cbo_color.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
		Me.cbo_color.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_color.FormattingEnabled = True
		Me.cbo_color.HorizontalScrollbar = True
		Me.cbo_color.Items.AddRange(New Object() {MyListItems55, MyListItems56, MyListItems57, MyListItems58, MyListItems59, MyListItems60, MyListItems61, MyListItems62, MyListItems63, MyListItems64, MyListItems65, MyListItems66, MyListItems67, MyListItems68, MyListItems69, MyListItems70, MyListItems71, MyListItems72, MyListItems73, MyListItems74, MyListItems75, MyListItems76, MyListItems77, MyListItems78, MyListItems79, MyListItems80, MyListItems81, MyListItems82, MyListItems83, MyListItems84, MyListItems85, MyListItems86, MyListItems87, MyListItems88, MyListItems89, MyListItems90, MyListItems91, MyListItems92, MyListItems93, MyListItems94, MyListItems95, MyListItems96, MyListItems97, MyListItems98, MyListItems99, MyListItems100, MyListItems101, MyListItems102, MyListItems103, MyListItems104, MyListItems105, MyListItems106, MyListItems107, MyListItems108})
		Me.cbo_color.Location = New System.Drawing.Point(30, 403)
		Me.cbo_color.Name = "cbo_color"
		Me.cbo_color.PopupListHeight = 200
		Me.cbo_color.Size = New System.Drawing.Size(610, 35)
		Me.cbo_color.TabIndex = 75
		'
		'cbo_aftticket
		'
		Me.cbo_aftticket.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
		Me.cbo_aftticket.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_aftticket.FormattingEnabled = True
		Me.cbo_aftticket.Items.AddRange(New Object() {MyListItems109, MyListItems110, MyListItems111, MyListItems112, MyListItems113, MyListItems114, MyListItems115, MyListItems116, MyListItems117, MyListItems118, MyListItems119, MyListItems120, MyListItems121, MyListItems122, MyListItems123, MyListItems124, MyListItems125, MyListItems126, MyListItems127, MyListItems128, MyListItems129, MyListItems130, MyListItems131, MyListItems132, MyListItems133, MyListItems134, MyListItems135, MyListItems136, MyListItems137, MyListItems138, MyListItems139, MyListItems140, MyListItems141, MyListItems142, MyListItems143, MyListItems144, MyListItems145, MyListItems146, MyListItems147, MyListItems148, MyListItems149, MyListItems150, MyListItems151, MyListItems152, MyListItems153, MyListItems154, MyListItems155, MyListItems156, MyListItems157, MyListItems158, MyListItems159, MyListItems160, MyListItems161, MyListItems162})
		Me.cbo_aftticket.Location = New System.Drawing.Point(30, 261)
		Me.cbo_aftticket.Name = "cbo_aftticket"
		Me.cbo_aftticket.PopupListHeight = 200
		Me.cbo_aftticket.Size = New System.Drawing.Size(610, 35)
		Me.cbo_aftticket.TabIndex = 64
		'
		'cbo_duplex
		'
		Me.cbo_duplex.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
		Me.cbo_duplex.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_duplex.FormattingEnabled = True
		Me.cbo_duplex.HorizontalScrollbar = True
		Me.cbo_duplex.Items.AddRange(New Object() {MyListItems163, MyListItems164, MyListItems165, MyListItems166, MyListItems167, MyListItems168, MyListItems169, MyListItems170, MyListItems171, MyListItems172, MyListItems173, MyListItems174, MyListItems175, MyListItems176, MyListItems177, MyListItems178, MyListItems179, MyListItems180, MyListItems181, MyListItems182, MyListItems183, MyListItems184, MyListItems185, MyListItems186, MyListItems187, MyListItems188, MyListItems189, MyListItems190, MyListItems191, MyListItems192, MyListItems193, MyListItems194, MyListItems195, MyListItems196, MyListItems197, MyListItems198, MyListItems199, MyListItems200, MyListItems201, MyListItems202, MyListItems203, MyListItems204, MyListItems205, MyListItems206, MyListItems207, MyListItems208, MyListItems209, MyListItems210, MyListItems211, MyListItems212, MyListItems213, MyListItems214, MyListItems215, MyListItems216})
		Me.cbo_duplex.Location = New System.Drawing.Point(30, 360)
		Me.cbo_duplex.Name = "cbo_duplex"
		Me.cbo_duplex.PopupListHeight = 200
		Me.cbo_duplex.Size = New System.Drawing.Size(610, 35)
		Me.cbo_duplex.TabIndex = 74
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()
		InitializeComponentPart7()
		InitializeComponentPart8()
		InitializeComponentPart9()
	End Sub
#End Region 
End Class

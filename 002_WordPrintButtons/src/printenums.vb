''' <summary>
''' The page, pages-per-sheet and print-option values that the document page of fOptionb offers
''' (fOptionb.DocumentPanelView.vb). The lists keep them as integer strings in their keys; the buttons store them
''' in PPages, PDraft and DruckOptionen.
''' </summary>
Namespace fmenu

    ''' <summary>
    ''' What a button prints (lstpages, texts 3901-3914). The first four are the values of Word's
    ''' WdPrintOutRange (0 whole document, 1 selection, 2 current page, 4 pages given). The last
    ''' three are 10 plus Word's WdPrintOutItem (1 properties, 2 markup, 3 styles).
    ''' </summary>
    Friend Enum pages
        AllOdd = 0
        AllPair = 1
        ChosenPages = 2
        All = 4
        Row = 11
        FrontBack = 12
        BackFront = 13
    End Enum

    ''' <summary>
    ''' Pages per sheet (lstKonzeptdr, texts 200-205): 1, 2, 4, 6, 8 and 16. 0 is the value a reset
    ''' button holds (PDraft = 0).
    ''' </summary>
    Friend Enum konzept
        oneonone = 0
        nup = 1
        rotate180 = 2
        copy = 3
        brochure = 4
        booklet = 5
    End Enum

End Namespace

Namespace miscprintpages

    ''' <summary>
    ''' Word's print options, the keys of cbo_printoptions and the indexes of DruckOptionen as
    ''' fOptionb.ButtonTransfer.vb stores them: 1 to 6 drawings, background colours, properties, hidden text,
    ''' update fields, update links (texts 4100-4105); 7 to 16 draft, background printing, reverse
    ''' order, XML tags, field codes, tracked-change fields, duplex front, duplex back, A4/Letter
    ''' scaling, comments (4130-4139); 17 and 18 PostScript over text, form data only (4160-4161);
    ''' 19 error messages (4106).
    ''' </summary>
    Friend Enum booleanvals
        [false] = 1
        [true] = 2
        histrue = 3
        shistrue = 4
        automatic = 5
        ifneeded = 6
        color19 = 19
        BackAutomatic = 7
        daq = 8
        default60 = 9
        high100 = 10
        print150fast = 11
        print150best = 12
        print600fast = 13
        print600best = 14
        print1200fastest = 15
        print1200balanced = 16
        printer300 = 17
        printer600 = 18
    End Enum

End Namespace

''' <summary>
''' The two page ranges that lstpages_ListboxItemSelectedChanged tells apart (fOptionb.DocumentAndPdfEvents.vb): the
''' whole document (fmenu.pages.AllOdd, "All pages") and the pages the user gives
''' (fmenu.pages.All, "Print user defined area"). The values equal those keys.
''' </summary>
Friend Enum OVT_PageRange
    AllPages = fmenu.pages.AllOdd
    OnlySomePages = fmenu.pages.All
End Enum

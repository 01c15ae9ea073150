' Builds one long text report by joining fixed fragments, fetched from the string table by numeric
' ID, with values the caller passes in. The text is returned through a ByRef argument. BuildReport
' writes into the shared GlobalState.ReportBuffer: it first overwrites the buffer, then appends in
' a fixed top-to-bottom order, so the sequence of appends and the places where values are spliced
' in set the output layout. The Modue argument is inserted into the text and is also tested four
' times to choose between pairs of alternative fragments. GlobalState.CurrentUser is read as well,
' so that global must be set before the call.
Imports AppGlobals

Namespace App.DataAccess
Partial Module ReportBuilder

    ''' <summary>
    ''' Returns its result in strXml, replacing whatever that variable held, and also leaves the
    ''' same text in GlobalState.ReportBuffer. Argument values are inserted verbatim between
    ''' fragments, and a Nothing string argument joins as an empty string under VB's &amp; operator.
    ''' </summary>
    Public Sub BuildReport(ByVal CallbackID As Long, ByVal Modue As String, ByVal LookUpID As Long, ByVal UploadType As String, ByVal ServiceType As String, ByVal isp_manager As String, ByVal sa_name As String, ByVal sa_install As String, ByVal sa_address As String, ByVal customer_type As Long, ByVal CustomerLevel As Long, ByRef strXml As String, ByVal TalkingPoint As String, ByVal ProductName As String, ByVal Cust_Status As Long, ByVal sa_second As String, ByVal establish_date As Long)
        ' Plain assignment rather than &= discards whatever an earlier call left in the shared
        ' buffer, so each report starts fresh; with &= here the previous report would end up at
        ' the front of the new one.
        GlobalState.ReportBuffer = StringTable.StringTable.GetResourceString(81606)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(81636)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(81812)
        ' Each value sits between an opening and a closing fragment, so the IDs on either side of
        ' a value belong together as a pair. ServiceType is inserted here and again at seven later
        ' points, each time taking the same argument unchanged.
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(81984) & ServiceType & StringTable.StringTable.GetResourceString(82006) & isp_manager & StringTable.StringTable.GetResourceString(82020) & sa_name & StringTable.StringTable.GetResourceString(82036)
        ' Modue is written into the text here as well as driving the four mode switches further
        ' down.
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(82048) & Modue & StringTable.StringTable.GetResourceString(82064)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82074)
        ' UploadType is spliced in unchanged between its own pair of fragments.
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(82278) & UploadType & StringTable.StringTable.GetResourceString(82292)
        ' LookUpID is a Long, and & turns it into its decimal digits, so 42 becomes "42" and -7
        ' becomes "-7"; the same value is written again near the end of the report.
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(82302) & LookUpID & StringTable.StringTable.GetResourceString(82312)
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(82322) & ServiceType & StringTable.StringTable.GetResourceString(82332)
        ' The user value comes from GlobalState.CurrentUser, not from a parameter, so the report
        ' shows whatever user is current at the moment of the call.
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(82342) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(82356)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82364)
        ' Modue is compared with a string-table entry using =, which follows the project's Option
        ' Compare setting. A match appends one fragment and any other value appends the
        ' alternative, so exactly one of the two is always written.
        If Modue = StringTable.StringTable.GetResourceString(82414) Then
            GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82420)
        Else
            GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82432)
        End If
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82444)
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(82506) & sa_address & StringTable.StringTable.GetResourceString(82512)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82522)
        ' This is the second of four Modue tests. Each test compares against its own string-table
        ' entry, so the entries can be changed independently of one another.
        If Modue = StringTable.StringTable.GetResourceString(82568) Then
            GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82574)
        Else
            GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82586)
        End If
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82598)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82762)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82808)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82854)
        ' This is the third Modue switch. Like the others, it only chooses which fixed fragment
        ' comes next and never stops later fragments from being appended.
        If Modue = StringTable.StringTable.GetResourceString(82908) Then
            GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82914)
        Else
            GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82926)
        End If
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82938)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(82980)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83026)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83072)
        ' This is the last Modue switch; after it, every append runs unconditionally, so the
        ' remaining layout is the same for every mode.
        If Modue = StringTable.StringTable.GetResourceString(83126) Then
            GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83132)
        Else
            GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83144)
        End If
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83156)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83198)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83224)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83286)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83322)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83348)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83358)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83428)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83490)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83550)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83660)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83770)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(83970)
        ' From here on, ServiceType is repeated in several sections, each wrapped by its own pair
        ' of fragments. The order of these appends fixes the order of the sections in the output.
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(84042) & ServiceType & StringTable.StringTable.GetResourceString(84078)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84086)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84106)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84166)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84194)
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(84206) & ServiceType & StringTable.StringTable.GetResourceString(84470)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84478)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84494)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84552)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84580)
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(84592) & ServiceType & StringTable.StringTable.GetResourceString(84634)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84698)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84746)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84820)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84842)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84896)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(84924)
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(84936) & ServiceType & StringTable.StringTable.GetResourceString(84974)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85010)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85066)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85122)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85140)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85152)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85286)
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(85356) & ServiceType & StringTable.StringTable.GetResourceString(85390)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85396)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85418)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85476)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85576)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85632)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85690)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85708)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85720)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85854)
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(85928) & ServiceType & StringTable.StringTable.GetResourceString(85966)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85972)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(85996)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(86056)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(86118)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(86216)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(86240)
        ' LookUpID appears a second time near the end and is formatted the same way as at its
        ' first use.
        GlobalState.ReportBuffer = GlobalState.ReportBuffer & StringTable.StringTable.GetResourceString(86296) & LookUpID & StringTable.StringTable.GetResourceString(86332)
        GlobalState.ReportBuffer &= StringTable.StringTable.GetResourceString(86342)
        ' The finished buffer is handed back through the ByRef parameter. The global keeps the
        ' same content until the next call overwrites it at the opening assignment.
        strXml = GlobalState.ReportBuffer
    End Sub

End Module

End Namespace

Namespace App.Configuration
Partial Module RecordLoader
    Public Sub BuildSearchCriteria(ByRef sWhere As String, ByVal sTextSearch As String, ByVal sFieldSearch As String, ByVal sCurrentBrand As String)
        Select Case AppGlobals.GlobalState.DatabaseMode
            Case StringTable.StringTable.GetResourceString(1340468)
                If (AppGlobals.GlobalState.IsFiltered = True) Then
                    If sFieldSearch = StringTable.StringTable.GetResourceString(1340478) Then
                        sWhere = StringTable.StringTable.GetResourceString(1340486) & sCurrentBrand & StringTable.StringTable.GetResourceString(1340542) & AppGlobals.GlobalState.FilterValue & StringTable.StringTable.GetResourceString(1340578)
                    Else
                        sWhere = StringTable.StringTable.GetResourceString(1340586) & sCurrentBrand & StringTable.StringTable.GetResourceString(1340646) & AppGlobals.GlobalState.FilterValue & StringTable.StringTable.GetResourceString(1340682)
                    End If
                Else
                    sWhere = StringTable.StringTable.GetResourceString(1340690) & sCurrentBrand & StringTable.StringTable.GetResourceString(1340718)
                End If
            Case StringTable.StringTable.GetResourceString(1340730)
                sWhere = StringTable.StringTable.GetResourceString(1340738) & sCurrentBrand & StringTable.StringTable.GetResourceString(1340764)
        End Select
    End Sub

    Public Sub BuildSearchCriteriaAlt(ByRef sWhere As String, ByVal sTextSearch As String, ByVal sFieldSearch As String, ByVal sCurrentBrand As String)
        Select Case AppGlobals.GlobalState.DatabaseMode
            Case StringTable.StringTable.GetResourceString(1340776)
                If (AppGlobals.GlobalState.IsFiltered = True) Then
                    If sFieldSearch = StringTable.StringTable.GetResourceString(1340786) Then
                        sWhere = StringTable.StringTable.GetResourceString(1340794) & sCurrentBrand & StringTable.StringTable.GetResourceString(1340850) & AppGlobals.GlobalState.FilterValue & StringTable.StringTable.GetResourceString(1340886)
                    Else
                        sWhere = StringTable.StringTable.GetResourceString(1340894) & sCurrentBrand & StringTable.StringTable.GetResourceString(1340954) & AppGlobals.GlobalState.FilterValue & StringTable.StringTable.GetResourceString(1340990)
                    End If
                Else
                    sWhere = StringTable.StringTable.GetResourceString(1340998) & sCurrentBrand & StringTable.StringTable.GetResourceString(1341026)
                End If
            Case StringTable.StringTable.GetResourceString(1341038)
                sWhere = StringTable.StringTable.GetResourceString(1341046) & sCurrentBrand & StringTable.StringTable.GetResourceString(1341072)
        End Select
    End Sub
    Public Sub FillComboFromRegionQuery(ByRef sender As System.Windows.Forms.ComboBox, ByVal sWhere As String)
        Dim rs As System.Data.SqlClient.SqlDataReader = Nothing
        Dim myConnect As New System.Data.SqlClient.SqlConnection
        Dim nRecordCount As Integer = 0
        Dim sTest2 As String
        Dim sWithnolockcommand As String = ""
        sWithnolockcommand = StringTable.StringTable.GetResourceString(1341084)
        Dim sTest As String


        If AppGlobals.GlobalState.DatabaseMode = StringTable.StringTable.GetResourceString(1341168) Then
            If sWhere = "" Then
            Else
                sWithnolockcommand = sWithnolockcommand & StringTable.StringTable.GetResourceString(1341178) & sWhere & StringTable.StringTable.GetResourceString(1341210)
            End If
        Else
            sWithnolockcommand = sWithnolockcommand & StringTable.StringTable.GetResourceString(1341250) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1341282)
        End If

        sTest2 = ""
        If AppGlobals.GlobalState.IsFiltered = True Then
            sWithnolockcommand = sWithnolockcommand & StringTable.StringTable.GetResourceString(1341320) & AppGlobals.GlobalState.FilterValue & StringTable.StringTable.GetResourceString(1341348)
        End If

        sWithnolockcommand = sWithnolockcommand & StringTable.StringTable.GetResourceString(1341356)
        sender.Items.Clear()
        Try


            DataAccess2.ServerRegistry.Database.GetReader(myConnect, sWithnolockcommand, rs)
            While rs.Read()
                sTest = "" & rs(StringTable.StringTable.GetResourceString(1341390))

                sender.Items.Add(sTest)


            End While


            DataAccess2.ServerRegistry.Database.CloseReader(myConnect, rs)
        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(myConnect, rs)
        End Try


    End Sub
    Public Sub FillComboWithNonEmptyValues(ByRef sender As System.Windows.Forms.ComboBox)
        Dim rs As System.Data.SqlClient.SqlDataReader = Nothing
        Dim myConnect As New System.Data.SqlClient.SqlConnection
        Dim nRecordCount As Integer = 0

        sender.Items.Clear()


        If AppGlobals.GlobalState.DatabaseMode = StringTable.StringTable.GetResourceString(1341398) Or AppGlobals.GlobalState.DatabaseMode = StringTable.StringTable.GetResourceString(1341408) Then
            Dim sTest As String
            Dim sTemp As String
            nRecordCount = 0
            sTest = ""
            sTest = StringTable.StringTable.GetResourceString(1341416)
            sTest = sTest & StringTable.StringTable.GetResourceString(1341540)


            Try
                DataAccess2.ServerRegistry.Database.GetReader(myConnect, sTest, rs)
                While rs.Read()
                    sTemp = "" & rs(StringTable.StringTable.GetResourceString(1341578))
                    If Trim(sTemp) <> "" Then
                        sender.Items.Add(sTemp)
                    End If
                End While


                DataAccess2.ServerRegistry.Database.CloseReader(myConnect, rs)
            Catch ex As Exception
                DataAccess2.ServerRegistry.Database.CloseReader(myConnect, rs)
            End Try
        Else
            sender.Items.Add(AppGlobals.GlobalState.DatabaseName)
        End If
    End Sub
    Public Sub CheckRecordExists(ByVal search As String, ByVal field As String)
        Dim rs As System.Data.SqlClient.SqlDataReader = Nothing
        Dim myConnect As New System.Data.SqlClient.SqlConnection
        AppGlobals.GlobalState.RecordFound = False
        Dim sTest As String
        Select Case field
            Case StringTable.StringTable.GetResourceString(1341590)
                sTest = ""
                sTest = StringTable.StringTable.GetResourceString(1341598)
                sTest = sTest & StringTable.StringTable.GetResourceString(1341680) & EscapeSqlText(search) & StringTable.StringTable.GetResourceString(1341706)
                DataAccess2.ServerRegistry.Database.GetReader(myConnect, sTest, rs)
                If (rs.Read()) Then AppGlobals.GlobalState.RecordFound = True Else AppGlobals.GlobalState.RecordFound = False
            Case StringTable.StringTable.GetResourceString(1341714)
                sTest = ""
                sTest = StringTable.StringTable.GetResourceString(1341724)
                sTest = sTest & StringTable.StringTable.GetResourceString(1341812) & EscapeSqlText(search) & StringTable.StringTable.GetResourceString(1341844) & EscapeSqlText(search) & StringTable.StringTable.GetResourceString(1341872)
                DataAccess2.ServerRegistry.Database.GetReader(myConnect, sTest, rs)
                If (rs.Read()) Then AppGlobals.GlobalState.RecordFound = True Else AppGlobals.GlobalState.RecordFound = False
            Case StringTable.StringTable.GetResourceString(1341880)
                sTest = ""
                sTest = StringTable.StringTable.GetResourceString(1341890)
                sTest = sTest & StringTable.StringTable.GetResourceString(1341974) & EscapeSqlText(search) & StringTable.StringTable.GetResourceString(1342000)
                DataAccess2.ServerRegistry.Database.GetReader(myConnect, sTest, rs)
                If (rs.Read()) Then AppGlobals.GlobalState.RecordFound = True Else AppGlobals.GlobalState.RecordFound = False
        End Select


        DataAccess2.ServerRegistry.Database.CloseReader(myConnect, rs)
    End Sub
    Public Sub CheckValueMatches(ByVal sContainerOID As String, ByVal sValue As String, ByVal lSealNumberOID As Long)
        Dim sTest As String = ""
        Dim rs As System.Data.SqlClient.SqlDataReader = Nothing
        Dim myConnect As New System.Data.SqlClient.SqlConnection
        AppGlobals.GlobalState.RecordFound = False
        sTest = ""

        sTest = StringTable.StringTable.GetResourceString(1342008)
        If lSealNumberOID <> Nothing Then
            sTest = sTest & StringTable.StringTable.GetResourceString(1342090) & EscapeSqlText(sContainerOID) & StringTable.StringTable.GetResourceString(1342116) & EscapeSqlText(sValue) & StringTable.StringTable.GetResourceString(1342150) & lSealNumberOID & StringTable.StringTable.GetResourceString(1342186)
        Else
            sTest = sTest & StringTable.StringTable.GetResourceString(1342194) & EscapeSqlText(sContainerOID) & StringTable.StringTable.GetResourceString(1342220) & EscapeSqlText(sValue) & StringTable.StringTable.GetResourceString(1342254)
        End If


        Dim sValue2 As String = DataAccess2.ServerRegistry.Database.GetOneValue(sTest)
        If sValue2 = sContainerOID Then AppGlobals.GlobalState.RecordFound = True Else AppGlobals.GlobalState.RecordFound = False
    End Sub

    Public Sub CheckRecordExistsSimple(ByVal sContainerOID As String, ByVal sValue As String)
        Dim rs As System.Data.SqlClient.SqlDataReader = Nothing
        Dim myConnect As New System.Data.SqlClient.SqlConnection
        AppGlobals.GlobalState.RecordFound = False
        Dim sTest As String = ""

        sTest = StringTable.StringTable.GetResourceString(1342264)
        sTest = sTest & StringTable.StringTable.GetResourceString(1342350) & EscapeSqlText(sContainerOID) & StringTable.StringTable.GetResourceString(1342376) & EscapeSqlText(sValue) & StringTable.StringTable.GetResourceString(1342410)


        DataAccess2.ServerRegistry.Database.GetReader(myConnect, sTest, rs)
        If rs.Read() Then AppGlobals.GlobalState.RecordFound = True Else AppGlobals.GlobalState.RecordFound = False
        DataAccess2.ServerRegistry.Database.CloseReader(myConnect, rs)
    End Sub
    Public Sub CheckRecordExistsByMode(ByVal search As String, ByVal field As String)
        Dim rs As System.Data.SqlClient.SqlDataReader = Nothing
        Dim myConnect As New System.Data.SqlClient.SqlConnection
        AppGlobals.GlobalState.RecordExistsFlag = False
        Dim sTest As String
        Select Case field
            Case StringTable.StringTable.GetResourceString(1342420)
                sTest = ""
                sTest = StringTable.StringTable.GetResourceString(1342428)
                sTest = sTest & StringTable.StringTable.GetResourceString(1342510) & EscapeSqlText(search) & StringTable.StringTable.GetResourceString(1342536)
                DataAccess2.ServerRegistry.Database.GetReader(myConnect, sTest, rs)
                If (rs.Read()) Then AppGlobals.GlobalState.RecordExistsFlag = True Else AppGlobals.GlobalState.RecordExistsFlag = False
            Case StringTable.StringTable.GetResourceString(1342544)
                sTest = ""
                sTest = StringTable.StringTable.GetResourceString(1342554)
                sTest = sTest & StringTable.StringTable.GetResourceString(1342640) & EscapeSqlText(search) & StringTable.StringTable.GetResourceString(1342668)
                DataAccess2.ServerRegistry.Database.GetReader(myConnect, sTest, rs)
                If (rs.Read()) Then AppGlobals.GlobalState.RecordExistsFlag = True Else AppGlobals.GlobalState.RecordExistsFlag = False
            Case StringTable.StringTable.GetResourceString(1342676)
                sTest = ""
                sTest = StringTable.StringTable.GetResourceString(1342686)
                sTest = sTest & StringTable.StringTable.GetResourceString(1342770) & EscapeSqlText(search) & StringTable.StringTable.GetResourceString(1342796)
                DataAccess2.ServerRegistry.Database.GetReader(myConnect, sTest, rs)
                If (rs.Read()) Then AppGlobals.GlobalState.RecordExistsFlag = True Else AppGlobals.GlobalState.RecordExistsFlag = False
        End Select


        DataAccess2.ServerRegistry.Database.CloseReader(myConnect, rs)
    End Sub

    Private Function EscapeSqlText(ByVal sText As String) As String
        If sText Is Nothing Then Return sText
        Return sText.Replace("'", "''")
    End Function
End Module
End Namespace

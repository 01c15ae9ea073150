' Reads one record chosen by the key e and copies its columns into the shared
' AppGlobals.GlobalState fields. Those fields are reset first, so a missing row leaves known
' defaults. The query is built from resource fragments with e embedded. When a row is found,
' columns are copied or turned into flags, and a zero batch-bar value triggers a second statement
' on the same server. Any error jumps to a handler that sets LtkType back to 0, and the reader is
' closed whether the load succeeds or fails.
Namespace App.Configuration
Partial Module RecordLoader
    ''' <summary>
    ''' Callers can test LtkType afterwards: 1 means a row was read and every conversion succeeded,
    ''' and 0 means no row or a failure.
    ''' </summary>
    Public Sub LoadSettings(ByVal e As String)
        Dim sNowDate As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime
        Dim DRd As SqlClient.SqlDataReader = Nothing
        Dim conCN As New SqlClient.SqlConnection
        Dim fp_node As Integer

        Dim strLtkKey As String

        ' Clearing these before querying keeps values from an earlier call from surviving when the
        ' key matches no row.
        AppGlobals.GlobalState.LtkType = 0
        AppGlobals.GlobalState.UpdateTime = 0
        AppGlobals.GlobalState.Status9Digit = 0
        AppGlobals.GlobalState.Status9Digit = 0
        fp_node = 0
        AppGlobals.GlobalState.NoDataFlag = 0
        AppGlobals.GlobalState.LtkKey = ""
        AppGlobals.GlobalState.CurrBatch = 0

        strLtkKey = ""

        ' The query text comes entirely from resource fragments, and e is the only caller-supplied
        ' part.
        strLtkKey = StringTable.StringTable.GetResourceString(1364092)
        strLtkKey = strLtkKey & StringTable.StringTable.GetResourceString(1364306)
        strLtkKey = strLtkKey & StringTable.StringTable.GetResourceString(1364464)
        strLtkKey = strLtkKey & StringTable.StringTable.GetResourceString(1364582)
        strLtkKey = strLtkKey & StringTable.StringTable.GetResourceString(1364654)

        strLtkKey = strLtkKey & StringTable.StringTable.GetResourceString(1364718)

        strLtkKey = strLtkKey & StringTable.StringTable.GetResourceString(1364760)

        ' Doubling single quotes keeps e inside its quoted SQL literal, so O'Neil is sent as
        ' O''Neil.
        strLtkKey = strLtkKey & StringTable.StringTable.GetResourceString(1364796) & Replace(e, "'", "''") & StringTable.StringTable.GetResourceString(1364830)

        ' From here on a failing statement jumps to LoadFailed, which marks the order as not
        ' loaded and then releases the reader.
        On Error GoTo LoadFailed
        Call DataAccess2.ServerRegistry.Server01.GetReader(conCN, strLtkKey, DRd)

        ' Only the first row is used. With no row, the reset defaults stay and LtkType remains 0.
        If DRd.Read Then
            AppGlobals.GlobalState.NoDataFlag = 0
            AppGlobals.GlobalState.Status9Digit = 0
            ' LtkType is set to 1 before the column conversions, so a conversion that raises later
            ' sends control to LoadFailed, which sets it back to 0.
            AppGlobals.GlobalState.LtkType = 1
            AppGlobals.GlobalState.LtkKey = StringTable.StringTable.GetResourceString(1364840)
            AppGlobals.GlobalState.DatabaseName = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1364850)))
            AppGlobals.GlobalState.SingleLotID = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1364862)))
            AppGlobals.GlobalState.SingleProductID = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1364876)))
            AppGlobals.GlobalState.ProgramID = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1364884)))
            ' Val yields 0 for non-numeric text. CInt, used for some columns, raises instead, so
            ' the order is then marked as not loaded.
            AppGlobals.GlobalState.FChargeGap = Val(DRd.Item(StringTable.StringTable.GetResourceString(1364894)))
            AppGlobals.GlobalState.CurrProgressBar = CInt(DRd.Item(StringTable.StringTable.GetResourceString(1364906)))
            AppGlobals.GlobalState.CurrBatchBar = Val(DRd.Item(StringTable.StringTable.GetResourceString(1364924)))
            AppGlobals.GlobalState.MedTime = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1364936)))
            AppGlobals.GlobalState.ChargeTime = Val(DRd.Item(StringTable.StringTable.GetResourceString(1364948)))
            ' A positive value such as 3 sets MIVPause, and 0 or a negative value clears it.
            fp_node = Val(DRd.Item(StringTable.StringTable.GetResourceString(1364958)))
            AppGlobals.GlobalState.CurrBatch = Val(DRd.Item(StringTable.StringTable.GetResourceString(1364970)))
            AppGlobals.GlobalState.DrugCount = Val(DRd.Item(StringTable.StringTable.GetResourceString(1364988)))

            ' The column text is prefixed with a resource fragment before Val parses it, so that
            ' prefix shapes how the number is read.
            AppGlobals.GlobalState.Cover = Val(StringTable.StringTable.GetResourceString(1365006) & DRd.Item(StringTable.StringTable.GetResourceString(1365012)))
            If fp_node > 0 Then
                AppGlobals.GlobalState.MIVPause = True
            Else
                AppGlobals.GlobalState.MIVPause = False
            End If

            ' When the batch bar is 0, a statement naming DatabaseName, with its quotes doubled,
            ' is executed. Its return value does not change any state here.
            If AppGlobals.GlobalState.CurrBatchBar = 0 Then
                strLtkKey = StringTable.StringTable.GetResourceString(1365044) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1365134)
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(strLtkKey) = -1 Then
                Else

                End If
            End If


            ' This is the reverse of the fp_node test: a positive count clears MixPause, and 0 or
            ' non-numeric text sets it.
            Dim iCnt As Integer = Val(DRd.Item(StringTable.StringTable.GetResourceString(1365144)))
            If iCnt > 0 Then
                AppGlobals.GlobalState.MixPause = False
            Else
                AppGlobals.GlobalState.MixPause = True
            End If
            AppGlobals.GlobalState.ProductKind = Val(DRd.Item(StringTable.StringTable.GetResourceString(1365156)))
            AppGlobals.GlobalState.AlertMessage = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1365174)))

            AppGlobals.GlobalState.RecipeDate = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1365196)))

            Dim sTmp As String = ""
            sTmp = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1365206)))
            ' ColdPack is True only when the column equals the resource string exactly. Any other
            ' text gives False.
            If sTmp = StringTable.StringTable.GetResourceString(1365218) Then
                AppGlobals.GlobalState.ColdPack = True
            Else
                AppGlobals.GlobalState.ColdPack = False
            End If

            Dim sType As String = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1365224)))
            If sType = StringTable.StringTable.GetResourceString(1365236) Then
                AppGlobals.GlobalState.ReceiveMedicine = True
            Else
                AppGlobals.GlobalState.ReceiveMedicine = False
            End If

            AppGlobals.GlobalState.MedicAuthCode = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1365242)))

            AppGlobals.GlobalState.MedicPatientHistory = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1365252)))

            AppGlobals.GlobalState.P_ori_sign = CStr(DRd.Item(StringTable.StringTable.GetResourceString(1365262)))

            ' CInt raises on text it cannot convert, which routes to LoadFailed even though every
            ' field above is already assigned.
            AppGlobals.GlobalState.MedicOrderBegin = CInt(DRd.Item(StringTable.StringTable.GetResourceString(1365274)))

        End If

' Both the success path and LoadFailed end here. Resume Next keeps a failure while closing from
' escaping the method.
ReleaseReader:
        On Error Resume Next
        Call DataAccess2.ServerRegistry.Server01.CloseReader(conCN, DRd)
        Exit Sub

' Only LtkType is reset. Fields assigned before the failing statement keep their new values, so
' callers should check LtkType before trusting them.
LoadFailed:
        AppGlobals.GlobalState.LtkType = 0
        Resume ReleaseReader

    End Sub
End Module
End Namespace

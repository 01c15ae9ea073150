Namespace ZENNENO
    Partial Public Class frm_0_0_상점관리A
        Inherits Form

        Function 상점_상점내용변경() As Boolean
            Dim i As Integer
            Dim strq As String
            Dim Kdk As Integer
            Dim CTEsave As Integer
            Dim K14 As String
            Dim i06 As String
            Dim waitCount As Integer
            Dim topicId As String
            Dim mqttTopic As String
            Dim mqttMessage As String
            Dim nowText As String
            Dim logSql As String
            Dim field1 As String
            Dim field15 As String
            Dim field16 As String

            Kdk = 0
            AppGlobals.GlobalState.SqlText = ""
            strq = StringTable.StringTable.GetResourceString(456118)

            For i = 0 To 53
                If i = 48 Or i = 33 Or i = 34 Or i = 6 Or _fieldLabels(i) = StringTable.StringTable.GetResourceString(456158) Or _fieldLabels(i) = StringTable.StringTable.GetResourceString(456170) Then
                Else
                    If _fieldValues(i) <> OriginalValues(i) Then
                        Call App.Configuration.RecordLoader.InsertLogEntry(_fieldLabels(i), OriginalValues(i), _fieldValues(i), StringTable.StringTable.GetResourceString(456182), _selectedStoreId, StringTable.StringTable.GetResourceString(456194))

                        If Kdk > 0 Then
                            strq = strq & StringTable.StringTable.GetResourceString(456208) & _fieldLabels(i) & StringTable.StringTable.GetResourceString(456218) & Replace(Trim(_fieldValues(i)), "'", "''") & StringTable.StringTable.GetResourceString(456228)
                        Else
                            strq = strq & _fieldLabels(i) & StringTable.StringTable.GetResourceString(456236) & Replace(Trim(_fieldValues(i)), "'", "''") & StringTable.StringTable.GetResourceString(456246)
                        End If
                        Kdk = Kdk + 1

                    End If
                End If
            Next

            strq = strq & StringTable.StringTable.GetResourceString(456254) & _gridRowHeight & StringTable.StringTable.GetResourceString(456290)

            CTEsave = 0

            If _checkOneState = 1 Then
                CTEsave = 1
            Else
                CTEsave = 0
            End If
            strq = strq & StringTable.StringTable.GetResourceString(456298) & _checkOneState & StringTable.StringTable.GetResourceString(456330)

            strq = strq & StringTable.StringTable.GetResourceString(456340) & _checkTwoState & StringTable.StringTable.GetResourceString(456376)

            strq = strq & StringTable.StringTable.GetResourceString(456386) & _hasOptionA & StringTable.StringTable.GetResourceString(456426)

            strq = strq & StringTable.StringTable.GetResourceString(456436) & _filterMode & StringTable.StringTable.GetResourceString(456472)

            strq = strq & StringTable.StringTable.GetResourceString(456482) & _stageAmount & StringTable.StringTable.GetResourceString(456516)

            strq = strq & StringTable.StringTable.GetResourceString(456526) & _itemCount & StringTable.StringTable.GetResourceString(456562)

            strq = strq & StringTable.StringTable.GetResourceString(456572) & _bundleCount & StringTable.StringTable.GetResourceString(456606)

            If _cardUseFlag = 1 Then
                strq = strq & StringTable.StringTable.GetResourceString(456616)
            Else
                strq = strq & StringTable.StringTable.GetResourceString(456656)
            End If

            If _standardTermsFlag = 1 Then
                strq = strq & StringTable.StringTable.GetResourceString(456696)
            Else
                strq = strq & StringTable.StringTable.GetResourceString(456736)
            End If

            If AutoSaveCheckBox().Checked = True Then
                strq = strq & StringTable.StringTable.GetResourceString(456776)
                strq = strq & StringTable.StringTable.GetResourceString(456814) & PriceInput2().TextNoComma & StringTable.StringTable.GetResourceString(456844)
            Else
                strq = strq & StringTable.StringTable.GetResourceString(456852)
                strq = strq & StringTable.StringTable.GetResourceString(456890) & PriceInput2().TextNoComma & StringTable.StringTable.GetResourceString(456920)
            End If
            strq = strq & StringTable.StringTable.GetResourceString(456928) & _powerInfo & StringTable.StringTable.GetResourceString(456958)
            strq = strq & StringTable.StringTable.GetResourceString(456968) & _branchNumber & StringTable.StringTable.GetResourceString(457002)
            strq = strq & StringTable.StringTable.GetResourceString(457012) & _contactPhone & StringTable.StringTable.GetResourceString(457040)

            K14 = StringTable.StringTable.GetResourceString(457050) & _branchNumber & StringTable.StringTable.GetResourceString(457058) & _contactPhone

            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(457066), _branchNumber, K14, StringTable.StringTable.GetResourceString(457084), _selectedStoreId, StringTable.StringTable.GetResourceString(457102))

            strq = strq & StringTable.StringTable.GetResourceString(457116) & _categoryCode2 & StringTable.StringTable.GetResourceString(457148)

            strq = strq & StringTable.StringTable.GetResourceString(457158) & _signName & StringTable.StringTable.GetResourceString(457184)

            strq = strq & StringTable.StringTable.GetResourceString(457194) & LabelText & StringTable.StringTable.GetResourceString(457220)

            If GetLaunchCheckBox().Checked Then
                _launchFlag = 1
            Else
                _launchFlag = 0
            End If
            strq = strq & StringTable.StringTable.GetResourceString(457230) & _launchFlag & StringTable.StringTable.GetResourceString(457264)

            If GetTaxCheckBox().Checked Then
                strq = strq & StringTable.StringTable.GetResourceString(457274)
            Else
                strq = strq & StringTable.StringTable.GetResourceString(457312)
            End If

            If GetSecondCheckBox().Checked = True Then
                AppGlobals.GlobalState.ContractType = 23
            Else
                If GetEnabledCheck().Checked = True Then
                    AppGlobals.GlobalState.ContractType = 3
                End If
            End If

            strq = strq & StringTable.StringTable.GetResourceString(457350) & AppGlobals.GlobalState.ContractType & StringTable.StringTable.GetResourceString(457382)

            If _checkFiveState = 1 Then
                strq = strq & StringTable.StringTable.GetResourceString(457392)
            Else
                strq = strq & StringTable.StringTable.GetResourceString(457446)
            End If
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(457502), _delayMinutes, _checkFiveState, StringTable.StringTable.GetResourceString(457536), _selectedStoreId, StringTable.StringTable.GetResourceString(457560))

            If _batchSize = _branchCode Then
            Else
                Call App.Configuration.RecordLoader.InsertLogEntry(_batchSize, _branchCode, StringTable.StringTable.GetResourceString(457574), StringTable.StringTable.GetResourceString(457588), _selectedStoreId, StringTable.StringTable.GetResourceString(457606))
                strq = strq & StringTable.StringTable.GetResourceString(457620) & _batchSize & StringTable.StringTable.GetResourceString(457656)
            End If

            If _gasGrade = _branchText Then
            Else
                Call App.Configuration.RecordLoader.InsertLogEntry(_gasGrade, _branchText, StringTable.StringTable.GetResourceString(457664), StringTable.StringTable.GetResourceString(457682), _selectedStoreId, StringTable.StringTable.GetResourceString(457704))
                strq = strq & StringTable.StringTable.GetResourceString(457718) & _gasGrade & StringTable.StringTable.GetResourceString(457754)
            End If

            If _agencyCodeValue = _noteLength Then
            Else
                Call App.Configuration.RecordLoader.InsertLogEntry(_agencyCodeValue, _noteLength, StringTable.StringTable.GetResourceString(457762), StringTable.StringTable.GetResourceString(457776), _selectedStoreId, StringTable.StringTable.GetResourceString(457790))
                strq = strq & StringTable.StringTable.GetResourceString(457804) & _agencyCodeValue & StringTable.StringTable.GetResourceString(457836)
            End If

            If _businessId = _reportFooter Then
            Else
                Call App.Configuration.RecordLoader.InsertLogEntry(_businessId, _reportFooter, StringTable.StringTable.GetResourceString(457844), StringTable.StringTable.GetResourceString(457866), _selectedStoreId, StringTable.StringTable.GetResourceString(457888))
                strq = strq & StringTable.StringTable.GetResourceString(457910) & _businessId & StringTable.StringTable.GetResourceString(457946)
            End If

            i06 = ""
            If _checkThreeState = 1 Then
                i06 = StringTable.StringTable.GetResourceString(457954)
            Else
                i06 = StringTable.StringTable.GetResourceString(457976)
            End If

            If _creditCents = _checkThreeState Then
            Else
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(457998), _creditCents, _checkThreeState, StringTable.StringTable.GetResourceString(458020), _selectedStoreId, StoreCode)
            End If
            strq = strq & StringTable.StringTable.GetResourceString(458042) & i06 & StringTable.StringTable.GetResourceString(458070)
            If _addressText = _previousAddressText Then
            Else
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(458078), _previousAddressText, _addressText, StringTable.StringTable.GetResourceString(458096), _selectedStoreId, StoreCode)
                strq = strq & StringTable.StringTable.GetResourceString(458114) & _addressText & StringTable.StringTable.GetResourceString(458142)
            End If

            If _businessType = _backupPath Then
            Else
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(458150), _backupPath, _businessType, StringTable.StringTable.GetResourceString(458172), _selectedStoreId, StoreCode)
                strq = strq & StringTable.StringTable.GetResourceString(458194) & _businessType & StringTable.StringTable.GetResourceString(458226)
            End If

            If _dayCount = 1 Then
                strq = strq & StringTable.StringTable.GetResourceString(458234)
            Else
                strq = strq & StringTable.StringTable.GetResourceString(458274)
            End If

            If _dayCount = _dayOfWeek Then
            Else
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(458314), _dayOfWeek, _dayCount, StringTable.StringTable.GetResourceString(458334), _selectedStoreId, StoreCode)
                strq = strq & StringTable.StringTable.GetResourceString(458354) & _dayCount & StringTable.StringTable.GetResourceString(458388)
            End If

            If FeeDisplayMode = 1 Then
                strq = strq & StringTable.StringTable.GetResourceString(458396)
            Else
                strq = strq & StringTable.StringTable.GetResourceString(458444)
            End If

            If FeeDisplayMode = _endIndex Then
            Else
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(458492), _endIndex, FeeDisplayMode, StringTable.StringTable.GetResourceString(458508), _selectedStoreId, StoreCode)
                strq = strq & StringTable.StringTable.GetResourceString(458524) & FeeDisplayMode & StringTable.StringTable.GetResourceString(458554)
            End If

            If ExpenseEvidenceCheckBox().Checked Then
                strq = strq & StringTable.StringTable.GetResourceString(458562)

            Else
                strq = strq & StringTable.StringTable.GetResourceString(458594)
            End If

            If _newOpacityValue = _opacityValue Then
            Else
                strq = strq & StringTable.StringTable.GetResourceString(458626) & _newOpacityValue & StringTable.StringTable.GetResourceString(458656)
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(458664), _opacityValue, _newOpacityValue, StringTable.StringTable.GetResourceString(458680), _selectedStoreId, StoreCode)
            End If

            AppGlobals.GlobalState.SqlText = strq & StringTable.StringTable.GetResourceString(458696) & _selectedStoreId

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
                상점_상점내용변경 = True
                If OriginalValues(16) <> _fieldValues(16) Then
                    For waitCount = 0 To 5
                        If Mqtt.Bridge.MqttService.IsConnected() Then
                            Exit For
                        End If
                        System.Threading.Thread.Sleep(1000)
                    Next
                    On Error Resume Next
                    topicId = CStr(AppGlobals.GlobalState.BrokerTopicId)
                    mqttTopic = StringTable.StringTable.GetResourceString(458726) & topicId
                    mqttMessage = StringTable.StringTable.GetResourceString(458748) & _selectedStoreId & StringTable.StringTable.GetResourceString(458766)
                    Mqtt.Bridge.MqttService.Publish(mqttTopic, mqttMessage)
                    nowText = Format(Now, StringTable.StringTable.GetResourceString(458800))
                    logSql = StringTable.StringTable.GetResourceString(458842)
                    logSql = logSql & StringTable.StringTable.GetResourceString(458994) & nowText & StringTable.StringTable.GetResourceString(459002)
                    logSql = logSql & StringTable.StringTable.GetResourceString(459010) & StoreCode & StringTable.StringTable.GetResourceString(459016)
                    logSql = logSql & StringTable.StringTable.GetResourceString(459024) & StoreCode & StringTable.StringTable.GetResourceString(459030)
                    logSql = logSql & StringTable.StringTable.GetResourceString(459038) & _selectedStoreId & StringTable.StringTable.GetResourceString(459058) & OperatorId & StringTable.StringTable.GetResourceString(459092)
                    logSql = logSql & StringTable.StringTable.GetResourceString(459114)
                    logSql = logSql & StringTable.StringTable.GetResourceString(459126)
                    logSql = logSql & StringTable.StringTable.GetResourceString(459142) & AppGlobals.GlobalState.LoginName & StringTable.StringTable.GetResourceString(459148)
                    logSql = logSql & StringTable.StringTable.GetResourceString(459156) & AppGlobals.GlobalState.LoginLevel & StringTable.StringTable.GetResourceString(459162)
                    logSql = logSql & StringTable.StringTable.GetResourceString(459170)
                    If DataAccess2.ServerRegistry.Server01.ExecuteSQL(logSql) <> -1 Then
                    Else
                    End If
                    If _fieldValues(16) <> OriginalValues(16) Then
                        field1 = _fieldValues(1)
                        field15 = _fieldValues(15)
                        field16 = _fieldValues(16)
                        App.Configuration.RecordLoader.SaveRecord(StringTable.StringTable.GetResourceString(459176), StoreCode, field1, field15, field16)
                    End If
                    On Error GoTo 0
                End If
            Else
                MsgBox(StringTable.StringTable.GetResourceString(459184) & AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(459224), MsgBoxStyle.Critical)
                상점_상점내용변경 = False
            End If
            해당상점_부가세차감_내용기록()
            If AppSettings.Defaults.RetryCount > 0 Then
                If _previousCapacity = _capacityValue Then

                Else

                    Select Case AppSettings.Defaults.ServerPort
                        Case 1

                        Case 2
                            AppSettings.Defaults.ProxyUser = OperatorId
                            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(459300)
                            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(459368) & _capacityValue & StringTable.StringTable.GetResourceString(459402)
                            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(459410) & StoreCode & StringTable.StringTable.GetResourceString(459440)
                            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(459448)
                            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(459484) & AppSettings.Defaults.ProxyUser & StringTable.StringTable.GetResourceString(459512)
                            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then

                            Else

                            End If
                        Case 3

                        Case Else

                    End Select

                End If

            End If

        End Function
    End Class
End Namespace

Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form


    Private Sub LoadWaitingCalls(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

        Try

            If Trim(_filterText) = "" Then

                Exit Sub
            End If

            Dim SqlText As New System.Text.StringBuilder
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488052))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488068))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488098))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488116))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488146))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488204))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488262))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488320))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488386))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488414))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488482))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488506))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488538))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488578))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488634))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488690))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488746))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488802))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488858))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488914))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488952))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(488992))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489032))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489082))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489132))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489182))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489232))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489282))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489332))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489366))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489402))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489478))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489650))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489682))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489714))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489744))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489774))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489790))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489872))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489934) & _filterText.Replace("'", "''") & StringTable.StringTable.GetResourceString(489978))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(489988))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490010))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490094))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490152) & _filterText.Replace("'", "''") & StringTable.StringTable.GetResourceString(490196))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490204))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490314))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490406))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490432))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490480))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490628))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490750))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490870))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490928))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(490978))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(491064))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(491134))
            SqlText.AppendLine(StringTable.StringTable.GetResourceString(491176))

            DBconnection_기사()
            Dim En As String = SqlText.ToString

            If DataAccess2.ServerRegistry.Server20.GetDatatable(SqlText.ToString, _dataAdapter4, _dispatchTable) = False Then
                e.Result = False
                Throw New Exception(DataAccess2.ServerRegistry.Server20.GetLastErrorString())
            Else
                e.Result = True

            End If
        Catch ex As Exception
            e.Result = False
            Throw
        End Try

    End Sub

    Private Sub OnLoadCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

        Try


            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message)
                Exit Sub
            End If
            If e.Result = True Then
                Me.Invoke(New MethodInvoker(AddressOf BindDispatchGrid))
            Else
                Exit Sub
            End If
        Catch ex As Exception

        Finally

            _isDataLoaded = False

        End Try

    End Sub

End Class
End Namespace

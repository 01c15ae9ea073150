' When the save button is clicked, the handler runs a lookup query against the global database
' name and stops with an error box if it returns an empty value. Otherwise it runs a second
' statement that carries a value chosen by the assign radio button, and it shows an error if that
' statement fails.
Imports System
Imports System.Math

Imports System.IO.Ports

Imports System.Data.SqlClient
Imports System.DirectoryServices

Namespace ZENNENO
Partial Public Class Frm_0_설정_지연시간설정
    Inherits System.Windows.Forms.Form

    Private Sub SaveDelayTimeClick(ByVal e As Object, ByVal g As System.EventArgs) Handles SaveAssignArrivalButton.Click
        Dim DBConn As New SqlConnection
        Dim DataReader As SqlDataReader = Nothing
        Dim SQLQuery As String
        Dim Value As String

        SQLQuery = StringTable.StringTable.GetResourceString(939134)
        SQLQuery = SQLQuery & StringTable.StringTable.GetResourceString(939246) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(939280)

        Value = DataAccess2.ServerRegistry.Server01.GetOneValue(SQLQuery)

        ' An empty lookup result ends the handler before the second statement runs.
        If Value = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(939288), vbCritical)
            Exit Sub
        End If

        Dim Gubun As String = StringTable.StringTable.GetResourceString(939360)
        ' The If/Else always replaces the default, so only the radio's checked state decides which
        ' of two resource values goes into the statement.
        If GetAssignRadio().Checked = True Then Gubun = StringTable.StringTable.GetResourceString(939368) Else Gubun = StringTable.StringTable.GetResourceString(939376)

        SQLQuery = StringTable.StringTable.GetResourceString(939384)
        SQLQuery = SQLQuery & StringTable.StringTable.GetResourceString(939436) & Gubun & StringTable.StringTable.GetResourceString(939456)
        SQLQuery = SQLQuery & StringTable.StringTable.GetResourceString(939464) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(939498)

        ' A return of -1 is treated as failure, and any other result passes without a message.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQLQuery) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(939506), MsgBoxStyle.Critical)
        End If

        Exit Sub
    End Sub

End Class
End Namespace

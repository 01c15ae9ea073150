' Tests of the message screen's select-all buttons (frm_1_메세지전송_240924, issue 10): the button that
' sits on the header of each list's check column ticks every row and unticks them on the next press.
' Needs stubs/start-services running (the SQL Server replacement on 127.0.0.1:1433 with
' src/Database/schema.sql loaded), and a display (xvfb-run).
Imports System.Windows.Forms

<Collection("Screens")>
Public Class MessageSelectAllTests

    ' The store tab's select-all button ticks every listed store (check and kept-selection columns)
    ' and the next press unticks them.
    <Fact>
    Public Sub TheStoreListsSelectAllButtonTicksEveryStoreAndThenUnticksThem()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into Tbl_Client_Message_Inbox (PCCode, Name, Date) values (@p0, 'Alpha Pizza', @p1)", "PC-" & agency, Date.Today.AddHours(9))
        Exec("insert into Tbl_Client_Message_Inbox (PCCode, Name, Date) values (@p0, 'Beta Chicken', @p1)", "PC-" & agency, Date.Today.AddHours(11))
        Dim form As ZENNENO.frm_1_메세지전송_240924 = DefaultInstance(Of ZENNENO.frm_1_메세지전송_240924)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Dim ticks = Function(column As String) form.ContactGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CBool(r.Cells(column).Value)).ToArray()
            Assert.Equal(2, form.ContactGrid.RowCount)
            form.SaveButton.PerformClick()
            Assert.Equal({True, True}, ticks("수신"))
            Assert.Equal({True, True}, ticks("F06"))
            form.SaveButton.PerformClick()
            Assert.Equal({False, False}, ticks("수신"))
        Finally
            form.Dispose()
            Exec("delete from Tbl_Client_Message_Inbox where PCCode = @p0", "PC-" & agency)
        End Try
    End Sub

End Class

Namespace ZENNENO
Partial Class Frm_06_이동정산_입출내역

    ' Accessors under which the code reads the controls of the view.
    Friend Function GetDeliveryDriverBox() As System.Windows.Forms.TextBox
        Return DeliveryDriverBox
    End Function
    Friend Function GetCodeBox() As System.Windows.Forms.TextBox
        Return CodeBox
    End Function
    Friend Function GetProductCodeBox() As System.Windows.Forms.TextBox
        Return ProductCodeBox
    End Function
    Friend Function GetEndMaskBox() As System.Windows.Forms.MaskedTextBox
        Return EndMaskBox
    End Function
    Friend Function GetRecipientBox() As System.Windows.Forms.TextBox
        Return RecipientBox
    End Function
    Friend Function GetRefreshTimer() As System.Windows.Forms.Timer
        Return RefreshTimer
    End Function
    Friend Function GetSelectionGrid() As System.Windows.Forms.DataGridView
        Return SelectionGrid
    End Function
    Friend Function GetStartMaskBox() As System.Windows.Forms.MaskedTextBox
        Return StartMaskBox
    End Function
    Friend Function GetSummaryGrid() As System.Windows.Forms.DataGridView
        Return SummaryGrid
    End Function

    ''' <summary>
    ''' The SQL that reads one setting of Tbl_Config by its name (the common module's config lookup).
    ''' </summary>
    Private Function func_Tbl_Config(ByVal name As String) As String
        Return "SELECT Value FROM Tbl_Config WITH(NOLOCK) WHERE Name = '" & Replace(name, "'", "''") & "'"
    End Function
End Class
End Namespace

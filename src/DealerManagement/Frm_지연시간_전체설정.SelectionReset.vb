' Declares the form's delay-time picture boxes, button panel, grid with its checkbox, name and id
' columns, buttons and labels, and resets the form's selection state. The reset clears the grid's
' highlighting, calls P_배달지연버턴설정, clears _allSelected and then calls 전체선택여부_확인하기, in that order,
' so the last call runs with the flag already false.
Imports System.Data.SqlClient
Imports excel = Microsoft.Office.Interop.Excel 
Namespace ZENNENO
Partial Public Class Frm_지연시간_전체설정
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delay-time picture boxes are named by a duration (30, 20, 15, 10 or 05 minutes) followed by
    ''' one of the suffixes Sl, Sd, Md or Mo.
    ''' </summary>
    Friend WithEvents DelayTime30MinSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime30MinMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime30MinMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime20MinSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime20MinSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime20MinMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime20MinMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime15MinSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime15MinSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime15MinMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime15MinMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime10MinSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime10MinSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime10MinMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime10MinMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime05MinSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime05MinSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime05MinMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime05MinMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTimeButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents AgencyNameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SelectAllButton As System.Windows.Forms.Button
    Friend WithEvents SettingLabel5 As System.Windows.Forms.Label
    Friend WithEvents MenuDelaySlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents MenuDelaySdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents MenuDelayMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents MenuDelayMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents SettingLabel6 As System.Windows.Forms.Label
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectColumn is a checkbox column, so its cells hold a true/false tick, while the name and
    ''' id columns hold text.
    ''' </summary>
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AgencyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreClosedMoPicture As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The signature matches EventHandler, so this can be attached to any event of that shape;
    ''' sender and e are not read.
    ''' </summary>
    Private Sub OnFormLoadResetSelection(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ClearSelection removes only row and cell highlighting and leaves checkbox values as they
        ' are.
        AgencyNameGrid.ClearSelection()

        P_배달지연버턴설정()
        ' Clearing the flag first means 전체선택여부_확인하기 starts from false rather than from a value
        ' left by an earlier run.
        _allSelected = False
        전체선택여부_확인하기()
    End Sub
End Class
End Namespace

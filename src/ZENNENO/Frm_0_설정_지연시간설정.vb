' Declares the designer half of a Windows Forms dialog as a partial class. It holds the control
' fields, a few public and private state fields, the constructor and the Dispose override. The
' constructor runs InitializeComponent, which must assign the control fields before any of them
' are used. Dispose releases the component container before handing off to the base Form. The
' controls are a panel of picture boxes, buttons, a numeric up-down and two radio buttons.
Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_0_설정_지연시간설정
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses bind these controls' events, and assigning a new
    ''' control to a field moves the handlers to it.
    ''' </summary>
    Friend WithEvents P_시간설정20201231 As System.Windows.Forms.Panel
    Friend WithEvents LAB_도착시간 As System.Windows.Forms.Label
    Friend WithEvents PIC_PLUS As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_05분 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시불가 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_MINUS As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_10분 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_01분 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Eight base images each have four more picture boxes, suffixed _MO, _MD, _SL and _SD: PLUS,
    ''' MINUS, 1분, 5분, 10분, 즉시불가, 즉시 and 접수불가. The 1분 and 5분 variants drop the leading zero that
    ''' PIC_01분 and PIC_05분 carry.
    ''' </summary>
    Friend WithEvents PIC_1분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_MINUS_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_10분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시불가_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_5분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_PLUS_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_MINUS_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_10분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_1분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시불가_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_5분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_PLUS_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_MINUS_SL As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_10분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_1분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시불가_SL As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_5분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_PLUS_SL As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_MINUS_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_10분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_1분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시불가_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_5분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_PLUS_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_시간1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_예약_ON As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_예약_OFF As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_CHeckPL As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_CHeckMI As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_예약표시 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_시간10 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_시간5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PIC_시계1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_시계2 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_시계3 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_시계4 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_접수불가 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시_SL As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_즉시_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_접수불가_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_접수불가_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_접수불가_SL As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_접수불가_SD As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn설정취소 As System.Windows.Forms.Button
    Friend WithEvents btn설정하기 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value on a NumericUpDown is a Decimal, so copying it into an Int32 such as _currentDelay
    ''' needs a conversion that can round or overflow.
    ''' </summary>
    Friend WithEvents num_직접설정 As System.Windows.Forms.NumericUpDown
    Friend WithEvents bTN_즉시가능 As System.Windows.Forms.Button
    Friend WithEvents bTN_즉시불가 As System.Windows.Forms.Button
    Friend WithEvents bTN_접수불가 As System.Windows.Forms.Button
    ''' <summary>
    ''' These two radio buttons exclude each other only when they share a parent container.
    ''' </summary>
    Friend WithEvents R_상점표시도착 As System.Windows.Forms.RadioButton
    Friend WithEvents R_상점표시배정 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Btn_상점표시_배정도착저장 As System.Windows.Forms.Button

    ''' <summary>
    ''' Public so other code can read or set it, and it starts False for each new instance.
    ''' </summary>
    Public GB_예약선택 As Boolean = False
    ''' <summary>
    ''' Also public, with a starting value of 1 for each new instance.
    ''' </summary>
    Public GI_시간PLUS As Int32 = 1
    Private _currentDelay As Int32 = 0
    ''' <summary>
    ''' The field initializer runs once per instance, before the constructor body and so before
    ''' InitializeComponent. A failure inside GetResourceString would abort construction of the
    ''' form.
    ''' </summary>
    Private _configKey As String = StringTable.StringTable.GetResourceString(933488)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not during finalization.
            ' The null check covers forms whose container was never created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Passing disposing through lets Form release its own handle and child controls the
            ' same way.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace

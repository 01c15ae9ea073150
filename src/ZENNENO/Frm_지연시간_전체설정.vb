' Declares the controls of a Windows Forms window and handles its construction and disposal. Most
' fields are picture boxes in families that share a stem and differ by suffix, such as the
' pic_지연시간_NN분 stems with _SL, _SD, _MD and _MO variants, and the PIC_ stems with ON/OF and
' MD/MO/SD variants. A panel, a data grid with a checkbox column and two text columns, buttons and
' labels fill out the layout. The constructor builds the controls before it wires their handlers,
' and Dispose releases the component container before the base form tears itself down.
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.ComponentModel
Imports System.Web
Imports System.Reflection.Emit
Imports CefSharp
Imports CefSharp.WinForms
Imports System.Drawing.Imaging
Imports System.Net.Sockets
Imports System.DirectoryServices
Imports System.Security
Imports System.Security.Cryptography

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_지연시간_전체설정
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so Handles clauses can bind to its events.
    ''' Assigning a new control to one of these fields moves those bindings from the old object to
    ''' the new one.
    ''' </summary>
    Friend WithEvents P_추가시간_설정 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The bare pic_지연시간_NN분 boxes are separate fields from the suffixed variants declared further
    ''' down. Changing one stem means keeping every field in that family in step.
    ''' </summary>
    Friend WithEvents pic_지연시간_20분 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_30분 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_40분 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pic_접수콜_배정 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_대기 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_개별지연 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_99분 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_01분 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_05분 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_10분 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_15분 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These fields come in pairs, ON and OF, for each of the MD, MO and SD suffixes. Renaming one
    ''' side of a pair without the other breaks the symmetry that any code pairing them relies on.
    ''' </summary>
    Friend WithEvents PIC_배차간편_ON_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_잠금모드_ON_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_배차간편_ON_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_잠금모드_ON_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_배차간편_ON_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_잠금모드_ON_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_배차간편_OF_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_배차간편_OF_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_잠금모드_OF_MD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_배차간편_OF_MO As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_잠금모드_OF_SD As System.Windows.Forms.PictureBox
    Friend WithEvents PIC_잠금모드_OF_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_대기_ON_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_대기_OF_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_배정_ON_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_배정_OF_MO As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Unlike the other families, the pic_개별지연 stem has SL split into ON and OF variants. SD, MD
    ''' and MO each have a single box.
    ''' </summary>
    Friend WithEvents pic_개별지연_SL_ON As System.Windows.Forms.PictureBox
    Friend WithEvents pic_개별지연_SL_OF As System.Windows.Forms.PictureBox
    Friend WithEvents pic_개별지연_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_개별지연_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_개별지연_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_배정_ON_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_대기_ON_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_배정_ON_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_대기_ON_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_배정_OF_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_대기_OF_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_배정_OF_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_접수콜_대기_OF_SD As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' From here to P_지연시간버턴, each delay stem (00, 01, 05, 10, 15, 20, 30, 40, 99) has exactly four
    ''' boxes with the suffixes _SL, _SD, _MD and _MO. A new stem needs all four fields.
    ''' </summary>
    Friend WithEvents pic_지연시간_40분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_40분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_40분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_40분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_01분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_01분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_01분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_01분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_99분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_99분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_99분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_99분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pic_지연시간_00분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_00분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_00분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_00분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_30분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_30분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_30분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_30분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_20분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_20분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_20분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_20분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_15분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_15분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_15분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_15분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_10분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_10분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_10분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_10분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_05분_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_05분_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_05분_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연시간_05분_MO As System.Windows.Forms.PictureBox
    Friend WithEvents P_지연시간버턴 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The grid's columns are declared below as S_선택 (a checkbox), S_대리점명 and S_대리점ID. Each row
    ''' therefore carries a checked state next to two text values.
    ''' </summary>
    Friend WithEvents DBG_대리점명 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_전체선택 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pic_메뉴_지연_SL As System.Windows.Forms.PictureBox
    Friend WithEvents pic_메뉴_지연_SD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_메뉴_지연_MD As System.Windows.Forms.PictureBox
    Friend WithEvents pic_메뉴_지연_MO As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' A DataGridViewCheckBoxColumn cell can hold a Boolean or Nothing. Code reading it should
    ''' allow for a row whose box was never touched.
    ''' </summary>
    Friend WithEvents S_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents S_대리점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_대리점ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pic_상점_종료_MO As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' At class level, Dim declares a private field, and every new form instance starts it at
    ''' False. It sits beside btn_전체선택 as a single flag for the whole grid rather than a value per
    ''' row.
    ''' </summary>
    Dim _allSelected As Boolean = False

    ''' <summary>
    ''' Creating the form runs both steps every time, so the controls and their handlers exist
    ''' before the form is shown.
    ''' </summary>
    Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' This comes after InitializeComponent because the control fields stay Nothing until
        ' InitializeComponent assigns them. Calling it first would reach those fields before any
        ' control exists.
        WireHandlers()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode tells the debugger to treat this method as non-user code, so with Just
    ''' My Code on it is stepped over.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' _components can still be Nothing if no component was ever placed in the container.
            ' The check avoids a NullReferenceException in that case.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form still releases its handle and child controls
            ' even if _components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace

' Partial dialog form whose constructor builds the controls and then wires event handlers, and
' whose Dispose releases the component container before the base form.
Namespace ZENNENO
Partial Public Class frm_0_설정_할증설정하기_2020
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    Dim _captions(50) As String
    ''' <summary>
    ''' A bound of 50 gives 51 slots, indices 0 through 50.
    ''' </summary>
    Dim _surchargeValues(50) As String
    Dim _groupNames(50) As String

    Dim _agencyCode As String = ""
    Dim _selectedIndex As Integer = 0
    Dim _count As Integer = 0
    Dim _selectedShopId As Long = 0
    Dim _selectedShopCode As String = ""
    Dim _isChanged As Boolean = False

    Dim _currentStoreName As String = ""
    Dim _currentGroupName As String = ""
    Dim _isUpdating As Boolean = False
    Dim _lastInputText As String = ""

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached after InitializeComponent, so the controls they use already exist.
        WireHandlers()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace

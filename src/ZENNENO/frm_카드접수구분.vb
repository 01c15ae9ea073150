Namespace ZENNENO
Partial Public Class frm_카드접수구분

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' InitializeComponent must run before any control is used.
        MyBase.New()

        '이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()
    End Sub

End Class

End Namespace

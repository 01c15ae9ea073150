' A settings dialog that shows two shared GlobalState flags as checkboxes on Load, writes them
' back on save, and sets the first-popup flag True on save or False on cancel before closing.
Imports AppGlobals

Namespace ZENNENO
Public Class frm_강제배차설정화면

    Private Sub btn강제배차설정저장_Click(sender As Object, e As EventArgs) Handles btn강제배차설정저장.Click
        ''15종차이 팝업
        GlobalState.gb_15종차이리스트_첫번째_팝업화면_여부 = True

        ' Mirrors the Load handler, so reopening shows the saved choices.
        If chk강제배차간편화면.Checked = True Then
            GlobalState.gb_15종차이ALLMSG지점별_간편화면_비교화면_여부 = True
        Else
            GlobalState.gb_15종차이ALLMSG지점별_간편화면_비교화면_여부 = False
        End If
        If chk지도연동하기.Checked = True Then
            GlobalState.gb_15종차이ALLMSG지점별_지도연동하기 = True
        Else
            GlobalState.gb_15종차이ALLMSG지점별_지도연동하기 = False
        End If

        Me.Close()
    End Sub

    Private Sub btn강제배차설정취소_Click(sender As Object, e As EventArgs) Handles btn강제배차설정취소.Click
        GlobalState.gb_15종차이리스트_첫번째_팝업화면_여부 = False
        Me.Close()
    End Sub

    Private Sub chk강제배차간편화면_CheckedChanged(sender As Object, e As EventArgs) Handles chk강제배차간편화면.CheckedChanged

    End Sub

    Private Sub frm_강제배차설정화면_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Checkboxes are refilled from the flags on each open, so toggles made before a cancel are
        ' dropped.
        If GlobalState.gb_15종차이ALLMSG지점별_간편화면_비교화면_여부 = True Then
            chk강제배차간편화면.Checked = True
        Else
            chk강제배차간편화면.Checked = False
        End If


        If GlobalState.gb_15종차이ALLMSG지점별_지도연동하기 = True Then
            chk지도연동하기.Checked = True
        Else
            chk지도연동하기.Checked = False
        End If


    End Sub


End Class
End Namespace

' Loads a packed integer of driver-statistics hide flags into ten checkboxes, checks a resident
' number typed in two boxes (a 6-character front part and a 7-character back part), and resets the
' dependent combo box when the stay type changes. ValidateRegistrationInputs checks both part
' lengths, then calls 주민번호형식_검사하기_20220311. That method joins the two parts and, on a valid
' number, writes the 13 characters into the registrant ID box and CellValues(0). OnStayTypeChanged
' relies on the _pageLabel and _currentStayCode fields.
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    Public Sub 기사앱_기사통계항목숨기기설정_20220222()
        Dim Str_내키4글자 As Long = AppGlobals.GlobalState.DriverStatsHideFlags
        Dim hex_코드_기사앱_기사통계항목숙기기설정_20220222 As Integer = CInt(AppGlobals.GlobalState.DriverStatsHideFlags)
        Dim R As Integer = 0
        Dim Arr(10) As Integer
        Dim LOG = ""

        ' Arr(0) is never used, and slots 1 to 10 are reset so bits the loop never reaches stay 0.
        For i As Integer = 1 To 10
            Arr(i) = 0
        Next

        ' Takes bits from least significant upward, so Arr(i) holds bit i-1. For example, 5
        ' (binary 101) gives Arr(1)=1, Arr(2)=0 and Arr(3)=1, then the loop stops. Bits above the
        ' tenth are ignored. For a negative value, Mod yields 0 or -1, so no slot becomes 1.
        For i As Integer = 1 To 10

            R = hex_코드_기사앱_기사통계항목숙기기설정_20220222 Mod 2
            hex_코드_기사앱_기사통계항목숙기기설정_20220222 = hex_코드_기사앱_기사통계항목숙기기설정_20220222 \ 2

            Arr(i) = R

            If hex_코드_기사앱_기사통계항목숙기기설정_20220222 = 0 Then Exit For

        Next

        ' Each of the ten slots maps to one fixed checkbox, checked only when its bit is 1. With
        ' 5, only CheckBox82 and CheckBox72 end up checked.
        If Not (Arr(1) = 1) Then
            GetCheckBox82().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352116)
        Else
            GetCheckBox82().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352122)
        End If
        If Not (Arr(2) = 1) Then
            GetCheckBox4().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352128)
        Else
            GetCheckBox4().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352134)
        End If
        If Not (Arr(3) = 1) Then
            GetCheckBox72().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352140)
        Else
            GetCheckBox72().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352146)
        End If
        If Not (Arr(4) = 1) Then
            GetCheckBox22().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352152)
        Else
            GetCheckBox22().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352158)
        End If
        If Not (Arr(5) = 1) Then
            GetCheckBox62().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352164)
        Else
            GetCheckBox62().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352170)
        End If
        If Not (Arr(6) = 1) Then
            GetCheckBox3().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352176)
        Else
            GetCheckBox3().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352182)
        End If
        If Not (Arr(7) = 1) Then
            GetCheckBox52().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352188)
        Else
            GetCheckBox52().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352194)
        End If
        If Not (Arr(8) = 1) Then
            GetCheckBox13().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352200)
        Else
            GetCheckBox13().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352206)
        End If
        If Not (Arr(9) = 1) Then
            GetCheckBox9().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352212)
        Else
            GetCheckBox9().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352218)
        End If
        If Not (Arr(10) = 1) Then
            GetCheckBox42().Checked = False
            LOG = LOG & StringTable.StringTable.GetResourceString(352224)
        Else
            GetCheckBox42().Checked = True
            LOG = LOG & StringTable.StringTable.GetResourceString(352230)
        End If

    End Sub

    Private Sub ValidateCodeInput(sender As Object, e As EventArgs)
        ' An empty box is accepted so the user can leave the field. Any other length than 6 clears
        ' the box and returns focus to it.
        If GetTextBox08().Text = "" Then Exit Sub


        If Not GetTextBox08().Text.Length = 6 Then
            GetTextBox08().Text = ""
            MsgBox(StringTable.StringTable.GetResourceString(352236))
            GetTextBox08().Focus()
            Exit Sub
        End If
    End Sub

    Private Sub ValidateRegistrationInputs(sender As Object, e As EventArgs)
        ' The front part must have 6 characters and the back part 7 before the combined number is
        ' checked. The first failing length clears only that box and stops.
        If GetTextBox08().Text = "" Then Exit Sub

        If Not GetTextBox08().Text.Length = 6 Then
            MsgBox(StringTable.StringTable.GetResourceString(352286))
            GetTextBox08().Text = ""
            Exit Sub
        End If

        If Not GetTextBox07().Text.Length = 7 Then
            MsgBox(StringTable.StringTable.GetResourceString(352336))
            GetTextBox07().Text = ""
            Exit Sub
        End If

        Dim A_결과주민번호형식 As Boolean = False
        주민번호형식_검사하기_20220311(A_결과주민번호형식)
        If A_결과주민번호형식 = False Then MsgBox(StringTable.StringTable.GetResourceString(352386))
    End Sub

    Public Sub 주민번호형식_검사하기_20220311(ByRef B_결과 As Boolean)

        ' The combined text is 13 characters only when both parts had their required lengths.
        Dim STR주민번호 As String = GetTextBox08().Text & GetTextBox07().Text

        ' Only the four listed TextBox1 values lead to the number check. Any other value reports
        ' success without looking at the number or touching the registrant box.
        If GetTextBox1().Text = StringTable.StringTable.GetResourceString(352436) Or
          GetTextBox1().Text = StringTable.StringTable.GetResourceString(352444) Or
          GetTextBox1().Text = StringTable.StringTable.GetResourceString(352456) Or
          GetTextBox1().Text = StringTable.StringTable.GetResourceString(352470) Then
        Else
            B_결과 = True
            Exit Sub
        End If

        ' A failed check clears the registrant box but leaves CellValues(0) as it was. Only a
        ' number that passes IsValidIdNumber is copied there.
        If STR주민번호.Length = 13 Then
            If ResidentNumbers.ResidentNumberChecker.IsValidIdNumber(STR주민번호) Then
                GetRegistrantIdTextBox().Text = STR주민번호
                CellValues(0) = GetRegistrantIdTextBox().Text '03.13 등록자주민번호
                B_결과 = True
            Else
                GetRegistrantIdTextBox().Text = ""
                B_결과 = False
            End If
        Else
            GetRegistrantIdTextBox().Text = ""
            B_결과 = False
        End If
    End Sub
    Private Sub OnIdleEvent(sender As Object, e As EventArgs)

    End Sub
    Private Sub OnStayTypeChanged(sender As Object, e As EventArgs)
        ' When ComboBox1's text equals _pageLabel, the combo list is kept as is. Otherwise
        ' ComboBox2 is emptied before 해당체류코드찾기20220314 runs, so that call starts from an empty
        ' list.
        If _pageLabel = GetComboBox1().Text Then Exit Sub

        _pageLabel = _currentStayCode
        GetComboBox2().Items.Clear()
        해당체류코드찾기20220314()
    End Sub
End Class
End Namespace

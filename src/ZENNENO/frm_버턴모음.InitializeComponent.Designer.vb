' The view of frm_버턴모음: a store of button images that the other screens copy from. Its tab
' pages hold the pictures and labels that its files declare and those that the screens name;
' the art is missing, so each picture holds a blank placeholder image.
Namespace ZENNENO
Partial Class frm_버턴모음

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.tab디자인모음 = New System.Windows.Forms.TabControl()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.CallerImagesPage = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Pic_기사관리MO = New System.Windows.Forms.PictureBox()
        Me.Pic_상점관리MO = New System.Windows.Forms.PictureBox()
        Me.Pic_충전내역MO = New System.Windows.Forms.PictureBox()
        Me.Pic_기사관리JU = New System.Windows.Forms.PictureBox()
        Me.Pic_기사관리SD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점관리JU = New System.Windows.Forms.PictureBox()
        Me.Pic_상점관리SD = New System.Windows.Forms.PictureBox()
        Me.Pic_기사관리MD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점관리MD = New System.Windows.Forms.PictureBox()
        Me.Pic_충전내역ju = New System.Windows.Forms.PictureBox()
        Me.Pic_충전내역SD = New System.Windows.Forms.PictureBox()
        Me.pic_주문내역JU = New System.Windows.Forms.PictureBox()
        Me.Pic_충전내역MD = New System.Windows.Forms.PictureBox()
        Me.pic_주문내역SD = New System.Windows.Forms.PictureBox()
        Me.pic_주문내역MD = New System.Windows.Forms.PictureBox()
        Me.pic_주문내역MO = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pic_지연시간_00분_SL = New System.Windows.Forms.PictureBox()
        Me.pic_지연시간_00분_SD = New System.Windows.Forms.PictureBox()
        Me.pic_지연시간_00분_MD = New System.Windows.Forms.PictureBox()
        Me.pic_지연시간_00분_MO = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_지연_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_지연_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_지연_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_지연_MO = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_기위_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_기위_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_기위_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_기위_MO = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_배불_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_배불_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_배불_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_배불_MO = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_상메_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_상메_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_상메_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_상메_MO = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_콜등_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_콜등_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_콜등_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_콜등_MO = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pic_메뉴_갱신_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_갱신_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_갱신_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_갱신_MO = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_소리_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_소리_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_소리_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_묶음콜_MO = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_할증_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_할증_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_할증_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_할증_MO = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_지정_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_지정_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_지정_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_지정_MO = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pic_상점_상점충전_SL = New System.Windows.Forms.PictureBox()
        Me.pic_상점_상점충전_SD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_상점충전_MD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_상점충전_MO = New System.Windows.Forms.PictureBox()
        Me.pic_상점_배달지역_SL = New System.Windows.Forms.PictureBox()
        Me.pic_상점_배달지역_SD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_배달지역_MD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_배달지역_MO = New System.Windows.Forms.PictureBox()
        Me.pic_상점_거리요금_SL = New System.Windows.Forms.PictureBox()
        Me.pic_상점_거리요금_SD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_거리요금_MD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_거리요금_MO = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pic_기사_패털티설_SL = New System.Windows.Forms.PictureBox()
        Me.pic_기사_패털티설_SD = New System.Windows.Forms.PictureBox()
        Me.pic_기사_패털티설_MD = New System.Windows.Forms.PictureBox()
        Me.pic_기사_패털티설_MO = New System.Windows.Forms.PictureBox()
        Me.pic_기사_기사충전_SL = New System.Windows.Forms.PictureBox()
        Me.pic_기사_기사충전_SD = New System.Windows.Forms.PictureBox()
        Me.pic_기사_기사충전_MD = New System.Windows.Forms.PictureBox()
        Me.pic_기사_기사충전_MO = New System.Windows.Forms.PictureBox()
        Me.pic_상점_도착시간_SL = New System.Windows.Forms.PictureBox()
        Me.pic_상점_도착시간_SD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_도착시간_MD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_도착시간_MO = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pic_메뉴_기메_SD_on = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_기메_MD_on = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_기메_MO_on = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_상메_SD_on = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_상메_MD_on = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_상메_MO_On = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_배정_ON_MD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_대기_ON_MD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_배정_ON_SD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_대기_ON_SD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_배정_OF_MD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_대기_OF_MD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_배정_OF_SD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_대기_OF_SD = New System.Windows.Forms.PictureBox()
        Me.pic_개별지연_SD = New System.Windows.Forms.PictureBox()
        Me.pic_개별지연_MD = New System.Windows.Forms.PictureBox()
        Me.pic_개별지연_MO = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_대기_ON_MO = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_대기_OF_MO = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_배정_ON_MO = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_배정_OF_MO = New System.Windows.Forms.PictureBox()
        Me.pic_개별지연_SL_ON = New System.Windows.Forms.PictureBox()
        Me.pic_개별지연_SL_OF = New System.Windows.Forms.PictureBox()
        Me.Pic_시간표시_MO = New System.Windows.Forms.PictureBox()
        Me.Pic_시간표시_SD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_엑셀_SD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_엑셀_MD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_엑셀_MO = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_삭제_SD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_삭제_MD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_삭제_MO = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_저장_SD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_저장_MD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_저장_MO = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_신규_SL = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_신규_SD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_신규_MD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_신규_MO = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_종료_SD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_종료_MD = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_종료_MO = New System.Windows.Forms.PictureBox()
        Me.PIC_잠금모드_ON_MD = New System.Windows.Forms.PictureBox()
        Me.PIC_잠금모드_ON_MO = New System.Windows.Forms.PictureBox()
        Me.PIC_잠금모드_ON_SD = New System.Windows.Forms.PictureBox()
        Me.PIC_잠금모드_OF_MD = New System.Windows.Forms.PictureBox()
        Me.PIC_잠금모드_OF_SD = New System.Windows.Forms.PictureBox()
        Me.PIC_잠금모드_OF_MO = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.pic_기사_기사관리_SD = New System.Windows.Forms.PictureBox()
        Me.pic_기사_기사관리_MD = New System.Windows.Forms.PictureBox()
        Me.pic_기사_기사관리_MO = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.pic_상점_상점관리_SD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_상점관리_MD = New System.Windows.Forms.PictureBox()
        Me.pic_상점_상점관리_MO = New System.Windows.Forms.PictureBox()
        Me.PIC_배차간편_ON_MD = New System.Windows.Forms.PictureBox()
        Me.PIC_배차간편_ON_MO = New System.Windows.Forms.PictureBox()
        Me.PIC_배차간편_ON_SD = New System.Windows.Forms.PictureBox()
        Me.PIC_배차간편_OF_MD = New System.Windows.Forms.PictureBox()
        Me.PIC_배차간편_OF_SD = New System.Windows.Forms.PictureBox()
        Me.PIC_배차간편_OF_MO = New System.Windows.Forms.PictureBox()
        Me.Pic_환경설정_MD = New System.Windows.Forms.PictureBox()
        Me.Pic_환경설정_SD = New System.Windows.Forms.PictureBox()
        Me.Pic_환경설정_MO = New System.Windows.Forms.PictureBox()
        Me.pic_선택위로_SD = New System.Windows.Forms.PictureBox()
        Me.pic_선택아래_SD = New System.Windows.Forms.PictureBox()
        Me.pic_선택위로_MD = New System.Windows.Forms.PictureBox()
        Me.pic_선택아래_MD = New System.Windows.Forms.PictureBox()
        Me.pic_선택위로_MO = New System.Windows.Forms.PictureBox()
        Me.pic_선택아래_MO = New System.Windows.Forms.PictureBox()
        Me.pic_선택위로_ = New System.Windows.Forms.PictureBox()
        Me.pic_선택아래_ = New System.Windows.Forms.PictureBox()
        Me.PIC_기사배정 = New System.Windows.Forms.PictureBox()
        Me.PIC_배달현황 = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_대기_ON_NOSD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_대기_OF_NOSD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_배정_ON_NOSD = New System.Windows.Forms.PictureBox()
        Me.pic_접수콜_배정_OF_NOSD = New System.Windows.Forms.PictureBox()
        Me.LAB_test내용 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_심부_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_심부_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_심부_MO = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PIC_자유배차_ON_MD = New System.Windows.Forms.PictureBox()
        Me.PIC_자유배차_ON_MO = New System.Windows.Forms.PictureBox()
        Me.PIC_자유배차_ON_SD = New System.Windows.Forms.PictureBox()
        Me.PIC_자유배차_OF_MD = New System.Windows.Forms.PictureBox()
        Me.PIC_자유배차_OF_SD = New System.Windows.Forms.PictureBox()
        Me.PIC_자유배차_OF_MO = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pic_메뉴_묶음_SL = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_묶음_SD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_묶음_MD = New System.Windows.Forms.PictureBox()
        Me.pic_메뉴_묶음_MO = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Pic_대리점관리MO = New System.Windows.Forms.PictureBox()
        Me.Pic_대리점관리JU = New System.Windows.Forms.PictureBox()
        Me.Pic_대리점관리SD = New System.Windows.Forms.PictureBox()
        Me.Pic_대리점관리MD = New System.Windows.Forms.PictureBox()
        Me.Pic_통계보기MO = New System.Windows.Forms.PictureBox()
        Me.Pic_통계보기JU = New System.Windows.Forms.PictureBox()
        Me.Pic_통계보기SD = New System.Windows.Forms.PictureBox()
        Me.Pic_통계보기MD = New System.Windows.Forms.PictureBox()
        Me.PIC_통계MO = New System.Windows.Forms.PictureBox()
        Me.PIC_통계JU = New System.Windows.Forms.PictureBox()
        Me.PIC_통계SD = New System.Windows.Forms.PictureBox()
        Me.PIC_통계MD = New System.Windows.Forms.PictureBox()
        Me.Pic_설정MO = New System.Windows.Forms.PictureBox()
        Me.Pic_설정JU = New System.Windows.Forms.PictureBox()
        Me.Pic_설정SD = New System.Windows.Forms.PictureBox()
        Me.Pic_설정MD = New System.Windows.Forms.PictureBox()
        Me.PIC_접수통계JU = New System.Windows.Forms.PictureBox()
        Me.PIC_접수통계SD = New System.Windows.Forms.PictureBox()
        Me.Pic_접수통계MD = New System.Windows.Forms.PictureBox()
        Me.PIC_접수통계MO = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.BannerImage = New System.Windows.Forms.PictureBox()
        Me.IconImage = New System.Windows.Forms.PictureBox()
        Me.IconImageSelected = New System.Windows.Forms.PictureBox()
        Me.ImageBlueRadioImgPanel_20240430 = New System.Windows.Forms.PictureBox()
        Me.ImageRadioImgPanel_20240430 = New System.Windows.Forms.PictureBox()
        Me.LogoImage = New System.Windows.Forms.PictureBox()
        Me.LogoImage2 = New System.Windows.Forms.PictureBox()
        Me.PanelColorChange_20250225 = New System.Windows.Forms.PictureBox()
        Me.PanelColorChange_20250306 = New System.Windows.Forms.PictureBox()
        Me.Panel툴팁메모 = New System.Windows.Forms.PictureBox()
        Me.PhotoImage = New System.Windows.Forms.PictureBox()
        Me.Pic_CheckAll_F = New System.Windows.Forms.PictureBox()
        Me.Pic_CheckAll_T = New System.Windows.Forms.PictureBox()
        Me.btn부지사운영보기_강조 = New System.Windows.Forms.PictureBox()
        Me.btn부지사운영보기_설정 = New System.Windows.Forms.PictureBox()
        Me.btn부지사운영설정 = New System.Windows.Forms.PictureBox()
        Me.btn콜_강제배차_종료 = New System.Windows.Forms.PictureBox()
        Me.btn콜_대기 = New System.Windows.Forms.PictureBox()
        Me.btn콜_원상태 = New System.Windows.Forms.PictureBox()
        Me.btn콜_종료 = New System.Windows.Forms.PictureBox()
        Me.btn콜_종료_기본 = New System.Windows.Forms.PictureBox()
        Me.btn콜_취소 = New System.Windows.Forms.PictureBox()
        Me.imgAction01 = New System.Windows.Forms.PictureBox()
        Me.imgAction02 = New System.Windows.Forms.PictureBox()
        Me.imgAction02Active = New System.Windows.Forms.PictureBox()
        Me.imgAction03 = New System.Windows.Forms.PictureBox()
        Me.imgAction04 = New System.Windows.Forms.PictureBox()
        Me.imgAction04Active = New System.Windows.Forms.PictureBox()
        Me.imgAction05 = New System.Windows.Forms.PictureBox()
        Me.imgAction05Active = New System.Windows.Forms.PictureBox()
        Me.imgAction06 = New System.Windows.Forms.PictureBox()
        Me.imgAction08 = New System.Windows.Forms.PictureBox()
        Me.imgAction09 = New System.Windows.Forms.PictureBox()
        Me.imgAction11 = New System.Windows.Forms.PictureBox()
        Me.imgAction12 = New System.Windows.Forms.PictureBox()
        Me.imgAction12Active = New System.Windows.Forms.PictureBox()
        Me.imgAction13 = New System.Windows.Forms.PictureBox()
        Me.imgAction13Active = New System.Windows.Forms.PictureBox()
        Me.imgAction14 = New System.Windows.Forms.PictureBox()
        Me.imgAction15 = New System.Windows.Forms.PictureBox()
        Me.imgAction16 = New System.Windows.Forms.PictureBox()
        Me.imgAction17 = New System.Windows.Forms.PictureBox()
        Me.imgAction18 = New System.Windows.Forms.PictureBox()
        Me.imgAction19 = New System.Windows.Forms.PictureBox()
        Me.imgAction20 = New System.Windows.Forms.PictureBox()
        Me.imgAction20Active = New System.Windows.Forms.PictureBox()
        Me.imgAction21 = New System.Windows.Forms.PictureBox()
        Me.imgAction21Active = New System.Windows.Forms.PictureBox()
        Me.imgAction22 = New System.Windows.Forms.PictureBox()
        Me.imgAction22Active = New System.Windows.Forms.PictureBox()
        Me.imgCounterOff = New System.Windows.Forms.PictureBox()
        Me.imgCounterOn = New System.Windows.Forms.PictureBox()
        Me.imgFooter1 = New System.Windows.Forms.PictureBox()
        Me.imgFooter2 = New System.Windows.Forms.PictureBox()
        Me.imgLcdOff = New System.Windows.Forms.PictureBox()
        Me.imgLcdOn = New System.Windows.Forms.PictureBox()
        Me.imgMenu01On = New System.Windows.Forms.PictureBox()
        Me.imgMenu02On = New System.Windows.Forms.PictureBox()
        Me.imgMenu03On = New System.Windows.Forms.PictureBox()
        Me.imgMenu04On = New System.Windows.Forms.PictureBox()
        Me.imgMenu05On = New System.Windows.Forms.PictureBox()
        Me.imgMenu06On = New System.Windows.Forms.PictureBox()
        Me.imgMenu07On = New System.Windows.Forms.PictureBox()
        Me.imgMenu08On = New System.Windows.Forms.PictureBox()
        Me.imgMenu09On = New System.Windows.Forms.PictureBox()
        Me.imgMenu11On = New System.Windows.Forms.PictureBox()
        Me.imgMenu12On = New System.Windows.Forms.PictureBox()
        Me.imgMenu13On = New System.Windows.Forms.PictureBox()
        Me.imgMenu14On = New System.Windows.Forms.PictureBox()
        Me.imgMenu15On = New System.Windows.Forms.PictureBox()
        Me.imgMenu16On = New System.Windows.Forms.PictureBox()
        Me.imgMenu17On = New System.Windows.Forms.PictureBox()
        Me.imgMenu18On = New System.Windows.Forms.PictureBox()
        Me.imgMenu19On = New System.Windows.Forms.PictureBox()
        Me.imgMode14 = New System.Windows.Forms.PictureBox()
        Me.imgNav01 = New System.Windows.Forms.PictureBox()
        Me.imgNav02 = New System.Windows.Forms.PictureBox()
        Me.imgNav02Active = New System.Windows.Forms.PictureBox()
        Me.imgNav03 = New System.Windows.Forms.PictureBox()
        Me.imgNav04 = New System.Windows.Forms.PictureBox()
        Me.imgNav05 = New System.Windows.Forms.PictureBox()
        Me.imgNav06 = New System.Windows.Forms.PictureBox()
        Me.imgNav07 = New System.Windows.Forms.PictureBox()
        Me.imgNav08 = New System.Windows.Forms.PictureBox()
        Me.imgNav09 = New System.Windows.Forms.PictureBox()
        Me.imgNav10 = New System.Windows.Forms.PictureBox()
        Me.imgNav11 = New System.Windows.Forms.PictureBox()
        Me.imgNav11Active = New System.Windows.Forms.PictureBox()
        Me.imgNav12 = New System.Windows.Forms.PictureBox()
        Me.imgNav12Active = New System.Windows.Forms.PictureBox()
        Me.imgNav13 = New System.Windows.Forms.PictureBox()
        Me.imgNav14 = New System.Windows.Forms.PictureBox()
        Me.imgNav15 = New System.Windows.Forms.PictureBox()
        Me.imgNav16 = New System.Windows.Forms.PictureBox()
        Me.imgNav17 = New System.Windows.Forms.PictureBox()
        Me.imgNav18 = New System.Windows.Forms.PictureBox()
        Me.imgNav18Active = New System.Windows.Forms.PictureBox()
        Me.imgNav19 = New System.Windows.Forms.PictureBox()
        Me.imgNav19Active = New System.Windows.Forms.PictureBox()
        Me.imgNav20Active = New System.Windows.Forms.PictureBox()
        Me.imgSlot01 = New System.Windows.Forms.PictureBox()
        Me.imgSlot02 = New System.Windows.Forms.PictureBox()
        Me.imgSlot03 = New System.Windows.Forms.PictureBox()
        Me.imgSlot04 = New System.Windows.Forms.PictureBox()
        Me.imgSlot05 = New System.Windows.Forms.PictureBox()
        Me.imgSlot06 = New System.Windows.Forms.PictureBox()
        Me.imgSlot07 = New System.Windows.Forms.PictureBox()
        Me.imgSlot08 = New System.Windows.Forms.PictureBox()
        Me.imgSlot09 = New System.Windows.Forms.PictureBox()
        Me.imgSlot10 = New System.Windows.Forms.PictureBox()
        Me.imgSlot11 = New System.Windows.Forms.PictureBox()
        Me.imgSlot12 = New System.Windows.Forms.PictureBox()
        Me.imgSlot13 = New System.Windows.Forms.PictureBox()
        Me.imgSlot14 = New System.Windows.Forms.PictureBox()
        Me.imgSlot15 = New System.Windows.Forms.PictureBox()
        Me.imgSlot16 = New System.Windows.Forms.PictureBox()
        Me.imgSlot17 = New System.Windows.Forms.PictureBox()
        Me.imgSlot18 = New System.Windows.Forms.PictureBox()
        Me.imgSlot20 = New System.Windows.Forms.PictureBox()
        Me.imgSlot21 = New System.Windows.Forms.PictureBox()
        Me.imgStatus01 = New System.Windows.Forms.PictureBox()
        Me.imgStatus02 = New System.Windows.Forms.PictureBox()
        Me.imgStatus02Active = New System.Windows.Forms.PictureBox()
        Me.imgStatus03 = New System.Windows.Forms.PictureBox()
        Me.imgStatus04 = New System.Windows.Forms.PictureBox()
        Me.imgStatus04Active = New System.Windows.Forms.PictureBox()
        Me.imgStatus06 = New System.Windows.Forms.PictureBox()
        Me.imgStatus07 = New System.Windows.Forms.PictureBox()
        Me.imgStatus08 = New System.Windows.Forms.PictureBox()
        Me.imgStatus09 = New System.Windows.Forms.PictureBox()
        Me.imgStatus10 = New System.Windows.Forms.PictureBox()
        Me.imgStatus11 = New System.Windows.Forms.PictureBox()
        Me.imgStatus12 = New System.Windows.Forms.PictureBox()
        Me.imgStatus13 = New System.Windows.Forms.PictureBox()
        Me.imgStatus13Active = New System.Windows.Forms.PictureBox()
        Me.imgStatus14 = New System.Windows.Forms.PictureBox()
        Me.imgStatus14Active = New System.Windows.Forms.PictureBox()
        Me.imgStatus15 = New System.Windows.Forms.PictureBox()
        Me.imgStatus16 = New System.Windows.Forms.PictureBox()
        Me.imgStatus17 = New System.Windows.Forms.PictureBox()
        Me.imgStatus18 = New System.Windows.Forms.PictureBox()
        Me.imgStatus19 = New System.Windows.Forms.PictureBox()
        Me.imgStatus20 = New System.Windows.Forms.PictureBox()
        Me.imgStatus21 = New System.Windows.Forms.PictureBox()
        Me.imgStatus21Active = New System.Windows.Forms.PictureBox()
        Me.imgStatus22 = New System.Windows.Forms.PictureBox()
        Me.imgStatus22Active = New System.Windows.Forms.PictureBox()
        Me.imgStatus23 = New System.Windows.Forms.PictureBox()
        Me.imgStatus23Active = New System.Windows.Forms.PictureBox()
        Me.imgTab01 = New System.Windows.Forms.PictureBox()
        Me.imgTab01Selected = New System.Windows.Forms.PictureBox()
        Me.imgTab02 = New System.Windows.Forms.PictureBox()
        Me.imgTab02Selected = New System.Windows.Forms.PictureBox()
        Me.imgTab03 = New System.Windows.Forms.PictureBox()
        Me.imgTab03Selected = New System.Windows.Forms.PictureBox()
        Me.imgTab04 = New System.Windows.Forms.PictureBox()
        Me.imgTab04Selected = New System.Windows.Forms.PictureBox()
        Me.imgTab05 = New System.Windows.Forms.PictureBox()
        Me.imgTab05Selected = New System.Windows.Forms.PictureBox()
        Me.imgTab06 = New System.Windows.Forms.PictureBox()
        Me.imgTab06Selected = New System.Windows.Forms.PictureBox()
        Me.imgTab07 = New System.Windows.Forms.PictureBox()
        Me.imgTab07Selected = New System.Windows.Forms.PictureBox()
        Me.imgTab08 = New System.Windows.Forms.PictureBox()
        Me.imgTab08Selected = New System.Windows.Forms.PictureBox()
        Me.imgTab09 = New System.Windows.Forms.PictureBox()
        Me.imgTab09Selected = New System.Windows.Forms.PictureBox()
        Me.imgTab10 = New System.Windows.Forms.PictureBox()
        Me.imgTab11 = New System.Windows.Forms.PictureBox()
        Me.imgTab12 = New System.Windows.Forms.PictureBox()
        Me.imgTab13 = New System.Windows.Forms.PictureBox()
        Me.imgTab14 = New System.Windows.Forms.PictureBox()
        Me.imgTab15 = New System.Windows.Forms.PictureBox()
        Me.imgTab16 = New System.Windows.Forms.PictureBox()
        Me.imgTab17 = New System.Windows.Forms.PictureBox()
        Me.imgTab18 = New System.Windows.Forms.PictureBox()
        Me.imgTab19 = New System.Windows.Forms.PictureBox()
        Me.imgTab20 = New System.Windows.Forms.PictureBox()
        Me.lbl_지연비상 = New System.Windows.Forms.Label()
        Me.pic_비상텍스트 = New System.Windows.Forms.PictureBox()
        Me.pic_지연텍스트 = New System.Windows.Forms.PictureBox()
        Me.pic상점별설정해제 = New System.Windows.Forms.PictureBox()
        Me.tab디자인모음.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage6
        '
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.AutoScroll = True
        Me.PlaceImages(Me.TabPage6, New System.Windows.Forms.Control() {Me.Pic_기사관리MO, Me.Pic_상점관리MO, Me.Pic_충전내역MO, Me.Pic_기사관리JU, Me.Pic_기사관리SD, Me.Pic_상점관리JU, Me.Pic_상점관리SD, Me.Pic_기사관리MD, Me.Pic_상점관리MD, Me.Pic_충전내역ju, Me.Pic_충전내역SD, Me.pic_주문내역JU, Me.Pic_충전내역MD, Me.pic_주문내역SD, Me.pic_주문내역MD, Me.pic_주문내역MO})
        Me.tab디자인모음.Controls.Add(Me.TabPage6)
        '
        'TabPage7
        '
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.AutoScroll = True
        Me.tab디자인모음.Controls.Add(Me.TabPage7)
        '
        'TabPage1
        '
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.AutoScroll = True
        Me.PlaceImages(Me.TabPage1, New System.Windows.Forms.Control() {Me.Label3, Me.Label2, Me.Label1, Me.pic_지연시간_00분_SL, Me.pic_지연시간_00분_SD, Me.pic_지연시간_00분_MD, Me.pic_지연시간_00분_MO, Me.pic_메뉴_지연_SL, Me.pic_메뉴_지연_SD, Me.pic_메뉴_지연_MD, Me.pic_메뉴_지연_MO})
        Me.tab디자인모음.Controls.Add(Me.TabPage1)
        '
        'TabPage2
        '
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.AutoScroll = True
        Me.PlaceImages(Me.TabPage2, New System.Windows.Forms.Control() {Me.pic_메뉴_기위_SL, Me.pic_메뉴_기위_SD, Me.pic_메뉴_기위_MD, Me.pic_메뉴_기위_MO, Me.pic_메뉴_배불_SL, Me.pic_메뉴_배불_SD, Me.pic_메뉴_배불_MD, Me.pic_메뉴_배불_MO, Me.pic_메뉴_상메_SL, Me.pic_메뉴_상메_SD, Me.pic_메뉴_상메_MD, Me.pic_메뉴_상메_MO, Me.pic_메뉴_콜등_SL, Me.pic_메뉴_콜등_SD, Me.pic_메뉴_콜등_MD, Me.pic_메뉴_콜등_MO, Me.Label8, Me.Label7, Me.Label6, Me.Label5, Me.Label4, Me.pic_메뉴_갱신_SL, Me.pic_메뉴_갱신_SD, Me.pic_메뉴_갱신_MD, Me.pic_메뉴_갱신_MO, Me.pic_메뉴_소리_SL, Me.pic_메뉴_소리_SD, Me.pic_메뉴_소리_MD, Me.pic_메뉴_묶음콜_MO, Me.pic_메뉴_할증_SL, Me.pic_메뉴_할증_SD, Me.pic_메뉴_할증_MD, Me.pic_메뉴_할증_MO, Me.pic_메뉴_지정_SL, Me.pic_메뉴_지정_SD, Me.pic_메뉴_지정_MD, Me.pic_메뉴_지정_MO, Me.Label12, Me.Label11, Me.Label10, Me.Label9, Me.Label13, Me.pic_상점_상점충전_SL, Me.pic_상점_상점충전_SD, Me.pic_상점_상점충전_MD, Me.pic_상점_상점충전_MO})
        Me.tab디자인모음.Controls.Add(Me.TabPage2)
        '
        'TabPage3
        '
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.AutoScroll = True
        Me.PlaceImages(Me.TabPage3, New System.Windows.Forms.Control() {Me.pic_상점_배달지역_SL, Me.pic_상점_배달지역_SD, Me.pic_상점_배달지역_MD, Me.pic_상점_배달지역_MO, Me.pic_상점_거리요금_SL, Me.pic_상점_거리요금_SD, Me.pic_상점_거리요금_MD, Me.pic_상점_거리요금_MO, Me.Label15, Me.Label14, Me.pic_기사_패털티설_SL, Me.pic_기사_패털티설_SD, Me.pic_기사_패털티설_MD, Me.pic_기사_패털티설_MO, Me.pic_기사_기사충전_SL, Me.pic_기사_기사충전_SD, Me.pic_기사_기사충전_MD, Me.pic_기사_기사충전_MO, Me.pic_상점_도착시간_SL, Me.pic_상점_도착시간_SD, Me.pic_상점_도착시간_MD, Me.pic_상점_도착시간_MO, Me.Label18, Me.Label17, Me.Label16, Me.pic_메뉴_기메_SD_on, Me.pic_메뉴_기메_MD_on, Me.pic_메뉴_기메_MO_on, Me.pic_메뉴_상메_SD_on, Me.pic_메뉴_상메_MD_on, Me.pic_메뉴_상메_MO_On, Me.pic_접수콜_배정_ON_MD, Me.pic_접수콜_대기_ON_MD, Me.pic_접수콜_배정_ON_SD, Me.pic_접수콜_대기_ON_SD, Me.pic_접수콜_배정_OF_MD, Me.pic_접수콜_대기_OF_MD, Me.pic_접수콜_배정_OF_SD, Me.pic_접수콜_대기_OF_SD, Me.pic_개별지연_SD, Me.pic_개별지연_MD, Me.pic_개별지연_MO, Me.pic_접수콜_대기_ON_MO, Me.pic_접수콜_대기_OF_MO, Me.pic_접수콜_배정_ON_MO, Me.pic_접수콜_배정_OF_MO, Me.pic_개별지연_SL_ON, Me.pic_개별지연_SL_OF, Me.Pic_시간표시_MO, Me.Pic_시간표시_SD})
        Me.tab디자인모음.Controls.Add(Me.TabPage3)
        '
        'TabPage4
        '
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.AutoScroll = True
        Me.PlaceImages(Me.TabPage4, New System.Windows.Forms.Control() {Me.Pic_상점_엑셀_SD, Me.Pic_상점_엑셀_MD, Me.Pic_상점_엑셀_MO, Me.Pic_상점_삭제_SD, Me.Pic_상점_삭제_MD, Me.Pic_상점_삭제_MO, Me.Pic_상점_저장_SD, Me.Pic_상점_저장_MD, Me.Pic_상점_저장_MO, Me.PictureBox13, Me.Pic_상점_신규_SL, Me.Pic_상점_신규_SD, Me.Pic_상점_신규_MD, Me.Pic_상점_신규_MO, Me.Pic_상점_종료_SD, Me.Pic_상점_종료_MD, Me.Pic_상점_종료_MO, Me.PIC_잠금모드_ON_MD, Me.PIC_잠금모드_ON_MO, Me.PIC_잠금모드_ON_SD, Me.PIC_잠금모드_OF_MD, Me.PIC_잠금모드_OF_SD, Me.PIC_잠금모드_OF_MO, Me.PictureBox12, Me.pic_기사_기사관리_SD, Me.pic_기사_기사관리_MD, Me.pic_기사_기사관리_MO, Me.Label20, Me.Label19, Me.PictureBox7, Me.pic_상점_상점관리_SD, Me.pic_상점_상점관리_MD, Me.pic_상점_상점관리_MO, Me.PIC_배차간편_ON_MD, Me.PIC_배차간편_ON_MO, Me.PIC_배차간편_ON_SD, Me.PIC_배차간편_OF_MD, Me.PIC_배차간편_OF_SD, Me.PIC_배차간편_OF_MO, Me.Pic_환경설정_MD, Me.Pic_환경설정_SD, Me.Pic_환경설정_MO, Me.pic_선택위로_SD, Me.pic_선택아래_SD, Me.pic_선택위로_MD, Me.pic_선택아래_MD, Me.pic_선택위로_MO, Me.pic_선택아래_MO, Me.pic_선택위로_, Me.pic_선택아래_, Me.PIC_기사배정, Me.PIC_배달현황, Me.pic_접수콜_대기_ON_NOSD, Me.pic_접수콜_대기_OF_NOSD, Me.pic_접수콜_배정_ON_NOSD, Me.pic_접수콜_배정_OF_NOSD, Me.LAB_test내용, Me.PictureBox1, Me.pic_메뉴_심부_SD, Me.pic_메뉴_심부_MD, Me.pic_메뉴_심부_MO, Me.PictureBox2, Me.PIC_자유배차_ON_MD, Me.PIC_자유배차_ON_MO, Me.PIC_자유배차_ON_SD, Me.PIC_자유배차_OF_MD, Me.PIC_자유배차_OF_SD, Me.PIC_자유배차_OF_MO, Me.PictureBox10, Me.PictureBox9, Me.PictureBox8, Me.PictureBox6, Me.PictureBox5, Me.PictureBox4, Me.PictureBox3, Me.Label21, Me.PictureBox19, Me.PictureBox18, Me.PictureBox17, Me.PictureBox16, Me.PictureBox15, Me.PictureBox14, Me.PictureBox11, Me.Label22, Me.PictureBox20, Me.PictureBox21, Me.PictureBox22, Me.PictureBox23, Me.Label23, Me.Label24, Me.pic_메뉴_묶음_SL, Me.pic_메뉴_묶음_SD, Me.pic_메뉴_묶음_MD, Me.pic_메뉴_묶음_MO, Me.Label25, Me.Pic_대리점관리MO, Me.Pic_대리점관리JU, Me.Pic_대리점관리SD, Me.Pic_대리점관리MD, Me.Pic_통계보기MO, Me.Pic_통계보기JU, Me.Pic_통계보기SD, Me.Pic_통계보기MD, Me.PIC_통계MO, Me.PIC_통계JU, Me.PIC_통계SD, Me.PIC_통계MD, Me.Pic_설정MO, Me.Pic_설정JU, Me.Pic_설정SD, Me.Pic_설정MD, Me.PIC_접수통계JU, Me.PIC_접수통계SD, Me.Pic_접수통계MD, Me.PIC_접수통계MO, Me.PictureBox24, Me.PictureBox25, Me.PictureBox26, Me.PictureBox27, Me.PictureBox31, Me.PictureBox30, Me.PictureBox29, Me.PictureBox28})
        Me.tab디자인모음.Controls.Add(Me.TabPage4)
        '
        'CallerImagesPage
        '
        Me.CallerImagesPage.Name = "CallerImagesPage"
        Me.CallerImagesPage.AutoScroll = True
        Me.PlaceImages(Me.CallerImagesPage, New System.Windows.Forms.Control() {Me.BannerImage, Me.IconImage, Me.IconImageSelected, Me.ImageBlueRadioImgPanel_20240430, Me.ImageRadioImgPanel_20240430, Me.LogoImage, Me.LogoImage2, Me.PanelColorChange_20250225, Me.PanelColorChange_20250306, Me.Panel툴팁메모, Me.PhotoImage, Me.Pic_CheckAll_F, Me.Pic_CheckAll_T, Me.btn부지사운영보기_강조, Me.btn부지사운영보기_설정, Me.btn부지사운영설정, Me.btn콜_강제배차_종료, Me.btn콜_대기, Me.btn콜_원상태, Me.btn콜_종료, Me.btn콜_종료_기본, Me.btn콜_취소, Me.imgAction01, Me.imgAction02, Me.imgAction02Active, Me.imgAction03, Me.imgAction04, Me.imgAction04Active, Me.imgAction05, Me.imgAction05Active, Me.imgAction06, Me.imgAction08, Me.imgAction09, Me.imgAction11, Me.imgAction12, Me.imgAction12Active, Me.imgAction13, Me.imgAction13Active, Me.imgAction14, Me.imgAction15, Me.imgAction16, Me.imgAction17, Me.imgAction18, Me.imgAction19, Me.imgAction20, Me.imgAction20Active, Me.imgAction21, Me.imgAction21Active, Me.imgAction22, Me.imgAction22Active, Me.imgCounterOff, Me.imgCounterOn, Me.imgFooter1, Me.imgFooter2, Me.imgLcdOff, Me.imgLcdOn, Me.imgMenu01On, Me.imgMenu02On, Me.imgMenu03On, Me.imgMenu04On, Me.imgMenu05On, Me.imgMenu06On, Me.imgMenu07On, Me.imgMenu08On, Me.imgMenu09On, Me.imgMenu11On, Me.imgMenu12On, Me.imgMenu13On, Me.imgMenu14On, Me.imgMenu15On, Me.imgMenu16On, Me.imgMenu17On, Me.imgMenu18On, Me.imgMenu19On, Me.imgMode14, Me.imgNav01, Me.imgNav02, Me.imgNav02Active, Me.imgNav03, Me.imgNav04, Me.imgNav05, Me.imgNav06, Me.imgNav07, Me.imgNav08, Me.imgNav09, Me.imgNav10, Me.imgNav11, Me.imgNav11Active, Me.imgNav12, Me.imgNav12Active, Me.imgNav13, Me.imgNav14, Me.imgNav15, Me.imgNav16, Me.imgNav17, Me.imgNav18, Me.imgNav18Active, Me.imgNav19, Me.imgNav19Active, Me.imgNav20Active, Me.imgSlot01, Me.imgSlot02, Me.imgSlot03, Me.imgSlot04, Me.imgSlot05, Me.imgSlot06, Me.imgSlot07, Me.imgSlot08, Me.imgSlot09, Me.imgSlot10, Me.imgSlot11, Me.imgSlot12, Me.imgSlot13, Me.imgSlot14, Me.imgSlot15, Me.imgSlot16, Me.imgSlot17, Me.imgSlot18, Me.imgSlot20, Me.imgSlot21, Me.imgStatus01, Me.imgStatus02, Me.imgStatus02Active, Me.imgStatus03, Me.imgStatus04, Me.imgStatus04Active, Me.imgStatus06, Me.imgStatus07, Me.imgStatus08, Me.imgStatus09, Me.imgStatus10, Me.imgStatus11, Me.imgStatus12, Me.imgStatus13, Me.imgStatus13Active, Me.imgStatus14, Me.imgStatus14Active, Me.imgStatus15, Me.imgStatus16, Me.imgStatus17, Me.imgStatus18, Me.imgStatus19, Me.imgStatus20, Me.imgStatus21, Me.imgStatus21Active, Me.imgStatus22, Me.imgStatus22Active, Me.imgStatus23, Me.imgStatus23Active, Me.imgTab01, Me.imgTab01Selected, Me.imgTab02, Me.imgTab02Selected, Me.imgTab03, Me.imgTab03Selected, Me.imgTab04, Me.imgTab04Selected, Me.imgTab05, Me.imgTab05Selected, Me.imgTab06, Me.imgTab06Selected, Me.imgTab07, Me.imgTab07Selected, Me.imgTab08, Me.imgTab08Selected, Me.imgTab09, Me.imgTab09Selected, Me.imgTab10, Me.imgTab11, Me.imgTab12, Me.imgTab13, Me.imgTab14, Me.imgTab15, Me.imgTab16, Me.imgTab17, Me.imgTab18, Me.imgTab19, Me.imgTab20, Me.lbl_지연비상, Me.pic_비상텍스트, Me.pic_지연텍스트, Me.pic상점별설정해제})
        Me.tab디자인모음.Controls.Add(Me.CallerImagesPage)
        '
        'tab디자인모음
        '
        Me.tab디자인모음.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab디자인모음.Name = "tab디자인모음"
        '
        'frm_버턴모음
        '
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.tab디자인모음)
        Me.Name = "frm_버턴모음"
        Me.tab디자인모음.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ' Lays the controls of a page out in rows; every picture (and every label that the screens
    ' name) gets a blank image of its own, so an image copied from one never equals another's.
    Private Sub PlaceImages(ByVal page As System.Windows.Forms.TabPage, ByVal items As System.Windows.Forms.Control())
        For i As Integer = 0 To items.Length - 1
            items(i).Location = New System.Drawing.Point(8 + (i Mod 8) * 90, 8 + (i \ 8) * 40)
            items(i).Size = New System.Drawing.Size(84, 34)
            If TypeOf items(i) Is System.Windows.Forms.PictureBox Then
                CType(items(i), System.Windows.Forms.PictureBox).Image = New System.Drawing.Bitmap(84, 34)
            ElseIf TypeOf items(i) Is System.Windows.Forms.Label AndAlso page Is Me.CallerImagesPage Then
                CType(items(i), System.Windows.Forms.Label).Image = New System.Drawing.Bitmap(84, 34)
            End If
            page.Controls.Add(items(i))
        Next
    End Sub

    Friend WithEvents CallerImagesPage As System.Windows.Forms.TabPage
    Friend WithEvents BannerImage As System.Windows.Forms.PictureBox
    Friend WithEvents IconImage As System.Windows.Forms.PictureBox
    Friend WithEvents IconImageSelected As System.Windows.Forms.PictureBox
    Friend WithEvents ImageBlueRadioImgPanel_20240430 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRadioImgPanel_20240430 As System.Windows.Forms.PictureBox
    Friend WithEvents LogoImage As System.Windows.Forms.PictureBox
    Friend WithEvents LogoImage2 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelColorChange_20250225 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelColorChange_20250306 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel툴팁메모 As System.Windows.Forms.PictureBox
    Friend WithEvents PhotoImage As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_CheckAll_F As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_CheckAll_T As System.Windows.Forms.PictureBox
    Friend WithEvents btn부지사운영보기_강조 As System.Windows.Forms.PictureBox
    Friend WithEvents btn부지사운영보기_설정 As System.Windows.Forms.PictureBox
    Friend WithEvents btn부지사운영설정 As System.Windows.Forms.PictureBox
    Friend WithEvents btn콜_강제배차_종료 As System.Windows.Forms.PictureBox
    Friend WithEvents btn콜_대기 As System.Windows.Forms.PictureBox
    Friend WithEvents btn콜_원상태 As System.Windows.Forms.PictureBox
    Friend WithEvents btn콜_종료 As System.Windows.Forms.PictureBox
    Friend WithEvents btn콜_종료_기본 As System.Windows.Forms.PictureBox
    Friend WithEvents btn콜_취소 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction01 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction02 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction02Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction03 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction04 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction04Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction05 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction05Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction06 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction08 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction09 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction12Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction13Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction17 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction18 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction19 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction20 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction20Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction21 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction21Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction22 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAction22Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgCounterOff As System.Windows.Forms.PictureBox
    Friend WithEvents imgCounterOn As System.Windows.Forms.PictureBox
    Friend WithEvents imgFooter1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgFooter2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLcdOff As System.Windows.Forms.PictureBox
    Friend WithEvents imgLcdOn As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu01On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu02On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu03On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu04On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu05On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu06On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu07On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu08On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu09On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu11On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu12On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu13On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu14On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu15On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu16On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu17On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu18On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMenu19On As System.Windows.Forms.PictureBox
    Friend WithEvents imgMode14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav01 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav02 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav02Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav03 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav04 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav05 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav06 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav07 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav08 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav09 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav11Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav12Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav17 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav18 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav18Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav19 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav19Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgNav20Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot01 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot02 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot03 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot04 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot05 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot06 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot07 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot08 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot09 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot17 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot18 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot20 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSlot21 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus01 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus02 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus02Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus03 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus04 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus04Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus06 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus07 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus08 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus09 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus13Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus14Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus17 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus18 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus19 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus20 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus21 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus21Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus22 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus22Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus23 As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus23Active As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab01 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab01Selected As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab02 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab02Selected As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab03 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab03Selected As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab04 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab04Selected As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab05 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab05Selected As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab06 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab06Selected As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab07 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab07Selected As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab08 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab08Selected As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab09 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab09Selected As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab17 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab18 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab19 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTab20 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_지연비상 As System.Windows.Forms.Label
    Friend WithEvents pic_비상텍스트 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_지연텍스트 As System.Windows.Forms.PictureBox
    Friend WithEvents pic상점별설정해제 As System.Windows.Forms.PictureBox

    ' The six pictures of the agency panel that the screens ask for by number.
    Friend Function ButtonPictureBox1() As System.Windows.Forms.PictureBox
        Return IconImage
    End Function
    Friend Function ButtonPictureBox2() As System.Windows.Forms.PictureBox
        Return LogoImage2
    End Function
    Friend Function ButtonPictureBox3() As System.Windows.Forms.PictureBox
        Return PhotoImage
    End Function
    Friend Function ButtonPictureBox4() As System.Windows.Forms.PictureBox
        Return BannerImage
    End Function
    Friend Function ButtonPictureBox5() As System.Windows.Forms.PictureBox
        Return LogoImage
    End Function
    Friend Function ButtonPictureBox6() As System.Windows.Forms.PictureBox
        Return IconImageSelected
    End Function
    Friend Function 버턴이미지1() As System.Windows.Forms.PictureBox
        Return IconImage
    End Function
    Friend Function 버턴이미지2() As System.Windows.Forms.PictureBox
        Return LogoImage2
    End Function
    Friend Function 버턴이미지3() As System.Windows.Forms.PictureBox
        Return PhotoImage
    End Function
    Friend Function 버턴이미지4() As System.Windows.Forms.PictureBox
        Return BannerImage
    End Function
    Friend Function 버턴이미지5() As System.Windows.Forms.PictureBox
        Return LogoImage
    End Function
    Friend Function 버턴이미지6() As System.Windows.Forms.PictureBox
        Return IconImageSelected
    End Function
End Class
End Namespace

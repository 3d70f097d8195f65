' Sets up and loads the certificate-issuing window, then prepares it for a given form code, chart
' number and visit. The constructor restores the saved layout and user settings and wires the
' scrollbar and seal-shape handlers. ChogiLoad is the entry point called from outside: it sets
' option visibility and permissions, resets CertAttrRecord, loads the form into sprForm, and fills
' the combos. Only when both a form code and a chart are passed does it also fill patient info and
' diagnoses. CertAttrRecord is shared state: its Form code drives IsEngForm, the form title and
' the branches below, and closing the window resets it.
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports pelnodexVarSetup.VarSetup
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors.FontEdit
Imports System.Security
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.DrawingSpace
Imports System.ComponentModel
Imports pelnodexControls
Imports GrapeCity.Win.PluginInputMan
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask.MaskInfoParsers.UnicodeCategories
Imports System.Data.SqlClient
Imports pelnodexCalculateStructure
Imports pelnodexModCommon

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents sBtnBirth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SealContextMenu As ContextMenuStrip
    Friend WithEvents 직인초기화 As ToolStripMenuItem
    Friend WithEvents 직인저장 As ToolStripMenuItem
    Friend WithEvents bChk확인서상병칸제거 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk장기요양의사소견서발병시기를텍스트로 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk최종진단을기본값으로 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents PnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sBtnExit As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PopupExit As DevExpress.XtraBars.PopupMenu
    Friend WithEvents btn화면저장 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn화면초기화 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlbody As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter2 As Splitter

#Region "멤버변수"

#End Region

#Region "프로퍼티"

#End Region

#Region "제증명 변수선언"
    ''' <summary>
    ''' Set in ChogiLoad: taken from the Jinchal argument, or for department "06" from the user
    ''' record.
    ''' </summary>
    Public LoadJinchal As String = "" '-- 호출 진찰일.
    Public BalhangValueChange As Boolean = True
    Public JinryoChart As String = ""

    Public ccHotkey As Integer = 120 '- 양식변환 - 꼭 필요
    ''' <summary>
    ''' Its MouseDown is routed to JikinEvent by the constructor.
    ''' </summary>
    Public Jikshape As New RectangleShape

#End Region

#Region "인가사용 관련"
    ''' <summary>
    ''' Loaded for the current user ID in ChogiLoad and queried per form code by Auth.
    ''' </summary>
    Private _auth As CerUserAuthClass = New CerUserAuthClass
    Private LAYOUT_KEY As String = "frm제증명LayoutKey20250707"
    Private ReadOnly Property Auth As CerAuth
        Get
            ' A null result becomes an empty CerAuth, so callers never receive Nothing.
            Dim result = _auth.GetAuth(CertAttrRecord.Form)
            If Not result Is Nothing Then Return result
            Return New CerAuth
        End Get
    End Property
    ''' <summary>
    ''' 영문서식 출력여부
    ''' </summary>
    Private ReadOnly Property IsEngForm As Boolean
        Get
            ' Four form codes count as English forms; for example "0112" gives True and "0201"
            ' gives False.
            If CertAttrRecord.Form = "0102" Or CertAttrRecord.Form = "0112" Or CertAttrRecord.Form = "0115" Or CertAttrRecord.Form = "0116" Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Private ReadOnly Property SkMyungField As String
        Get
            ' Selects the diagnosis-name column by language; English forms read sk_engmyung
            ' instead of sk_kormyung.
            Dim result As String = "sk_kormyung"
            If IsEngForm Then result = "sk_engmyung"
            Return result
        End Get
    End Property
    Friend ReadOnly Property SkTbl As String
        Get
            ' Hanbang switches the diagnosis table from sk to hsk.
            Dim result As String = "sk"
            If Hanbang Then result = "hsk"
            Return result
        End Get
    End Property
    Private ReadOnly Property Hanbang As Boolean
        Get
            ' Recomputed on every read from the first two characters of the visit combo and the
            ' issue date formatted as yyyyMMdd. SkTbl therefore follows changes to either control.
            Return HanbangCheck(Microsoft.VisualBasic.Left(cmbJinchal.Text, 2), Format(dtpBalhang.Value, "yyyyMMdd"))
        End Get
    End Property
#End Region

#Region "폼 이벤트"
    ''' <summary>
    ''' Logs the logout and resets CertAttrRecord, so the next opening does not inherit the closed
    ''' form's code, then disposes the window.
    ''' </summary>
    Private Sub Frm제증명_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        LoginLogInsert_Out(LogAuto, CerUserRecord, "제증명")
        CertAttrRecord = New CAttrRecord
        Dispose()
    End Sub
    Public Sub New()
        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' Applies the saved layout under LAYOUT_KEY right after the controls are created, before
        ' settings adjust them.
        LoadLayout(Me, LAYOUT_KEY)

        Dim MyS As New My.MySettings
        ' Restores the diagnosis-history option from user settings.
        bChk병명과거력연속입력.Checked = MyS.skHistoryNotClose

        '사인내역 불러온 후에 설정하여 수정
        CertSettingLoad()

        CarRequestAuthChk()
        SamangRequestAuthChk()


        SpreadSetCursor(Me)
        ' The issue date defaults to now, which also feeds the Hanbang check.
        dtpBalhang.Value = Date.Now

        '+ - Image
        MinusImg = Make_Image(0)
        PlusImg = Make_Image(1)

        sprFormList.Sheets(0).RowHeader.Visible = False
        sprFormList.Sheets(0).RowCount = 0

        ' Clicks on buttons in the form list (the tree nodes using MinusImg/PlusImg) go to
        ' SprNode_ButtonClicked.
        AddHandler Me.sprFormList.ButtonClicked, AddressOf SprNode_ButtonClicked

        '- 입력된 TextArea 내용이 있으면 Cell로 옮겨준다.
        AddHandler sprForm.HorizontalScrollBar.ButtonClick, Sub() TextInCell()
        ' Both scrollbars share the same lambda, which ignores the event arguments.
        AddHandler sprForm.VerticalScrollBar.ButtonClick, Sub() TextInCell()

        AddHandler Jikshape.MouseDown, AddressOf JikinEvent
    End Sub


    Private Sub Frm제증명_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Uses whatever CertAttrRecord holds when the window is shown, normally what ChogiLoad
        ' filled.
        TitleSet(CertAttrRecord.Form, CertAttrRecord.FormName)

        ' Marks loading as finished after the title is set.
        FormLoad = True
        sprForm.Focus()
    End Sub

#End Region

#Region "Text"
    '- 챠트번호, 유형, 환자명칭 Text
    Private Sub txtChartSet(ByVal ClearData As Boolean,
                                Optional ByVal Chart As String = "",
                                Optional ByVal Yuhyung As String = "",
                                Optional ByVal Suname As String = "")

        ' With ClearData True, chart, type tag and name are blanked and the other arguments are
        ' ignored.
        If ClearData = True Then
            txtChart.Text = ""
            txtChart.Tag = ""
            txtSuname.Text = ""
            Exit Sub
        End If
        txtChart.Text = Chart

        '- 챠트번호로 유형조회
        If Yuhyung = "" Then
            ' The patient type lives in txtChart.Tag; when none is given it is looked up from the
            ' chart.
            txtChart.Tag = SeekFormType(Chart)
        Else
            txtChart.Tag = Yuhyung
        End If


        If Suname = "" Then
            ' The patient name is looked up from the chart only when none is passed.
            txtSuname.Text = SunameSeek(Chart)
        Else
            txtSuname.Text = Suname
        End If

    End Sub

#End Region


    ''' <summary>
    ''' Order matters: settings, then authority, then Init and a fresh CertAttrRecord, then form
    ''' loading, combos and patient data. Later steps read CertAttrRecord.Form and Version set by
    ''' OneFormLoad.
    ''' </summary>
    Public Sub ChogiLoad(Optional ByVal cerGubun As String = "", Optional ByVal Chart As String = "", Optional ByVal Yuhyung As String = "", Optional ByVal Jinchal As String = "", Optional ByVal jsList As List(Of clsCalculateStructure.jsRecord) = Nothing)


        '- 관리자 체크
        '****************************************************
        '- 인가권한 이미지등록 의사만 보이게.
        bChk의사사인이미지불러오기.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        '- 진료기간에 입원일 불러오지 않기. 
        bChk진료기간에입원일자불러오지않기.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        '- 의사 직인 이미지 불러오기 
        bChk의사직인이미지불러오기.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        '- 영문서식에 연월일 영문 형태표시
        bChk영문서식에연월일영문형태표시.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        '- 퇴원환자의 입원기간 불러오기
        bChk퇴원환자의입원기간불러오기.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        '- 새로 저장을 발행일자로 저장
        bChk새로저장을발행일자로저장.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        '- 새로 저장시 출력여부 메시지 실행
        bChk새로저장시출력여부메시지실행.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        '- 일반 채용신검서식에 판정일 추가
        bChk일반채용신검서식에판정일추가.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        '- 확인서 상병칸 제거
        bChk확인서상병칸제거.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)


        '- 장기요양 의사소견서 발병시기를 텍스트로.
        bChk장기요양의사소견서발병시기를텍스트로.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)


        ' Like the options above, this is shown only when the user's Part is "9" and hidden for
        ' everyone else.
        bChk최종진단을기본값으로.Visibility = If(CerUserRecord.Part = "9", DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        SettingLoad()
        ' For department "06" the user record's visit wins only when Val gives a positive number.
        ' For example "0" leaves LoadJinchal unchanged, at "" on a first call.
        If CerUserRecord.Bu <> "06" Then
            LoadJinchal = Jinchal
        Else
            If Val(CerUserRecord.Jinchal) > 0 Then LoadJinchal = CerUserRecord.Jinchal
        End If

        ' Authority is loaded before Init and before any form-dependent code reads Auth.
        _auth.SetAuth(CerUserRecord.ID)

        Dim MasterYN As Boolean = False

        Init()

        ' Cleared so that OneFormLoad fills it from cerGubun instead of keeping the previous form.
        CertAttrRecord = New CAttrRecord

        '-> 서식 Loading
        '***************************************************
        '- Admin일 경우 마스터로 Loading
        If UCase(CerUserRecord.ID) = "ADMINISTRATOR" Or UCase(CerUserRecord.ID) = "@SUPER" Then
            ' UCase makes the ID comparison case-insensitive, so "administrator" also matches.
            sBtnCerEdit.Visible = True
            MasterYN = True

            '- Admin과 super는 로그인 후 바로 빠져 나가는 버그 때문에 권한변경
            CerUserRecord.aInsert = "1"
            CerUserRecord.aDelete = "1"
            CerUserRecord.aUpdate = "1"
            CerUserRecord.aPrint = "1"
            CerUserRecord.aSelect = "1"
        Else
            sBtnCerEdit.Visible = False
        End If
        ' The caption shows the logged-in user ID.
        Me.Text = "제증명[" & CerUserRecord.ID & "]"
        '- 조회기간 설정
        SearchDateSettingRead()
        ' The end of the search period is set to today after the stored period is read.
        dtpEymd.Value = Date.Now


        '-> 챠트번호 설정
        '***************************************************
        If Trim(Chart) <> "" Then
            ' A passed chart clears chkAll before the chart fields are filled.
            chkAll.Checked = False
            txtChartSet(False, Chart, Yuhyung)
        End If


        '-> 파라메타 조회 서식이 없는 경우 첫번째 서식 가져오기한다.
        TextCellClear(TxtCellRecord, TxtTextArea)
        ' CertAttrRecord is passed in and filled here; every later branch depends on its Form
        ' code.
        CertificateController.OneFormLoad(Me.sprForm, cerGubun, "", CertAttrRecord, "", True)

        '-> 콤보박스 초기화
        Comboset()
        jinchalComboSet()

        MySettingsRead()

        ' Patient info and diagnoses load only when both a form code and a chart are given. A
        ' chart without a form code skips this block and also the Attrinit at the chart-less
        ' branch below.
        If cerGubun <> "" And Trim(Chart) <> "" Then
            Attrinit(CertAttrRecord.Form, CertAttrRecord.Version, "0", False, False)
            InfoSet(Chart, Yuhyung, True, True)


            ' Picks extra actions by the loaded form code; only Case Else and 0401 touch
            ' sBtnBirth.
            Select Case CertAttrRecord.Form
                '- 기존 서식종류
                Case "0201",
                     "0202",
                     "0206",
                     "0501",
                     "0503",
                     "0504",
                     "0505"


                    IbSearchAdd("", "")

                Case "0205", "0918"
                    ' Shows the button for loading a previous form for codes 0205 and 0918.
                    sBtn이전서식불러오기.Visible = True ' 손해보험 진단서도 이전서식 가능하게 (0928 - 숙제)


                    '- 출생,사망신고의 경우 바로 출생신고 버튼이 보여야 한다.
                Case "0401"
                    ' With birth-notification linkage off, the button keeps its current
                    ' visibility.
                    If BaseListData.연동관련.출생통보연동 Then sBtnBirth.Visible = True

                Case Else
                    sBtnBirth.Visible = False

            End Select

            '-> 상병내역 불러오기
            '****************************************************************
            If Not bChk상병내역불러오기제한.Checked Then

                ' The passed list is stored even when it is Nothing. SkDisplayFromJsList returning
                ' False falls back to the chart's history.
                Me.jsList = jsList
                '- 체크박스 체크시
                If bChk환자의상병내역불러오기.Checked = True Then
                    '- 종합검진 변수에 챠트번호를 옮겨준다.
                    JinryoChart = Chart
                End If


                '- 환자종합검진 읽기
                If SkDisplayFromJsList() = False Then SetSkDataToSpreadFromHistory(Chart, Yuhyung)

            End If
            ' Button states are refreshed after patient and diagnosis data are in place.
            TongSeekBtnEnabled()
            JindanBtnEnabled()
        End If

        ' Without a chart, attributes are initialised from the loaded form alone.
        If Trim(Chart) = "" Then Attrinit(CertAttrRecord.Form, CertAttrRecord.Version, "0", False, False)

        '-> Form 리스트 보기
        MakeFormList("", MasterYN, "")


        ' An empty form code shows the "0000" all-forms entry; otherwise code and name are joined
        ' with a space.
        cmbGubun.Text = IIf(Trim(CertAttrRecord.Form) = "", "0000 전        체", CertAttrRecord.Form & " " & CertAttrRecord.FormName)

        '- 신청자 읽기
        SinchungUserRead()

        '- History 변경
        History(Microsoft.VisualBasic.Left(cmbGubun.Text, 4), False)

        '- 주민,사업자번호 check, 출력 여부 check
        JuminPrintCheckBoxChk()
        ' These checks run for every call, whether or not a chart was passed.
        WonBonPrintCheckBoxChk()
        TeHwanjaIbymdLoad()

        '- 출생통보 메시지 확인
        If cerGubun = "" Or cerGubun = "0401" Then
            ' Runs with LoadCloseBool True, so the return value is ignored here and the check runs
            ' only for its own effect.
            BirthNotificationCheck(True)
        End If

        '- 입원에 해당하는 항목 숨기기
        HideSkAttrInIbwonForm()

        '- 장기요양기간 텍스트 설정
        JangkiBalYmdToText()

        '- 진단서 초기설정
        JindanKibonSetting()

        '- 부서 입원기간 설정
        HospitalJikIn(sprForm, False)

    End Sub


    ''' <summary>
    ''' Returns True only when linkage is on, LoadCloseBool is False and the submission check
    ''' reports True. In every other case it returns False.
    ''' </summary>
    Private Function BirthNotificationCheck(LoadCloseBool As Boolean) As Boolean
        If BaseListData.연동관련.출생통보연동 Then
            '- 연동이 우선이면 연동 아니면 확인
            If LoadCloseBool Then
                ' In load mode the check runs but its result is discarded.
                birthInfoListProcedure.notEndBabyBirthSubmitCheck(CerUserRecord)
            Else
                If birthInfoListProcedure.notEndBabyBirthSubmitCheck(CerUserRecord) Then Return True
            End If
        End If

        Return False
    End Function

End Class

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dBtnSave As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popSave As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn새로저장 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bChk상병내역불러오기제한 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk주민번호뒷자리출력설정 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk서식컬러출력하기 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bBtn기본프린터설정 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents bChk의사사인이미지불러오기 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk의사직인이미지불러오기 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk병원직인이미지출력하기 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk전화번호에휴대전화번호불러오기 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk진료기간에입원일자불러오기 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk확인서진단일자현재일로세팅 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk환자의상병내역불러오기 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk출력시빈상병소견사선처리 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk영문서식에연월일영문형태표시 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bEdit서식조회시작일자설정 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents sBtnWjSeek As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnListPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnIbSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnSkHis As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnInjukSeek As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnSeek As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnCerEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnJindan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnSusul As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnTongSeek As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnPanJo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnSkSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtn이전서식불러오기 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnIbHistory As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bBtn서식별출력설정 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ctmsAttr As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 텍스트로입력 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 기존형식입력 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bChk퇴원환자의입원기간불러오기 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk진료기간에입원일자불러오지않기 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk새로저장을발행일자로저장 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bChk새로저장시출력여부메시지실행 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bChk일반채용신검서식에판정일추가 As DevExpress.XtraBars.BarCheckItem


End Class

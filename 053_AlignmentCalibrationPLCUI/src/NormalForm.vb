' Declares the designer-managed part of a form derived from ProcItemForm.ProcItemForm: the
' container for its components, the controls it exposes as WithEvents fields, a few private state
' fields, and the integer codes and limits the form works with. The controls include labels, group
' panels, radio buttons, calculation and limit boxes, a ListView, and a context menu with one
' item. The constants are plain Integer codes, and several groups reuse the same values, so only
' the constant's name shows which group it belongs to. The two display-area heights, 271 and 231,
' differ by 40.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm

    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the fields are WithEvents, any handler with a Handles clause on one of them is bound
    ''' to whatever instance the field holds, so assigning a new control to the field moves those
    ''' handlers to the new control.
    ''' </summary>
    Friend WithEvents lblScheduleDisplay As FZ_CustomControl.LabelEx
    Friend WithEvents TabAddMenu As System.Windows.Forms.TabPage
    Friend WithEvents grpCalibTarget As FZ_CustomControl.GroupPanel
    Friend WithEvents grpCalibrationType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoEasyMode As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoNormalMode As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lbPosX As FZ_CustomControl.LabelEx
    Friend WithEvents lbNo As FZ_CustomControl.LabelEx
    Friend WithEvents lbPosNo As FZ_CustomControl.LabelEx
    Friend WithEvents calPosY As FZ_CustomControl.CalculationBox
    Friend WithEvents lbPosY As FZ_CustomControl.LabelEx
    Friend WithEvents calPosX As FZ_CustomControl.CalculationBox
    Friend WithEvents listPosXY As System.Windows.Forms.ListView
    Friend WithEvents lblSliderTypeUvwr As FZ_CustomControl.LabelEx
    Friend WithEvents lblSliderYesOrNoUvwr As FZ_CustomControl.LabelEx
    Friend WithEvents lblSliderYesOrNoUvw As FZ_CustomControl.LabelEx
    Friend WithEvents lblSliderTypeUvw As FZ_CustomControl.LabelEx
    Friend WithEvents lblThetaTypeXYL As FZ_CustomControl.LabelEx
    Friend WithEvents lblThetaKindXYL As FZ_CustomControl.LabelEx
    Friend WithEvents lblThetaTypeXYT As FZ_CustomControl.LabelEx
    Friend WithEvents lblThetaKindXYT As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxisXYT As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamMoveXYT As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxisXYL As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamMoveXYL As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxisXYZR As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamMoveXYZR As FZ_CustomControl.LabelEx
    Friend WithEvents lmtJudgeCondition As FZ_CustomControl.LimitBox
    Friend WithEvents calcJudge As FZ_CustomControl.CalculationBox
    Friend WithEvents lblJudge As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCondition As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The group panels and their labels use suffixes (XT, XL, XorY, XYZWPR, XYZR) that match the
    ''' kind names in the stage and robot constants below, so each group has its own set of fields.
    ''' </summary>
    Friend WithEvents grpDataXT As FZ_CustomControl.GroupPanel
    Friend WithEvents lblMoveXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxis8 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamMoveXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxisXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblThetaTypeXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblThetaKindXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageType8 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotPolarVal8 As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotXT As FZ_CustomControl.LabelEx
    Friend WithEvents grpDataXL As FZ_CustomControl.GroupPanel
    Friend WithEvents lblMoveXL As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxis7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamMoveXL As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxisXL As FZ_CustomControl.LabelEx
    Friend WithEvents lblThetaTypeXL As FZ_CustomControl.LabelEx
    Friend WithEvents lblThetaKindXL As FZ_CustomControl.LabelEx
    Friend WithEvents grpParam7 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCenterPosDist7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblDist7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageType7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotPolarVal7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageXL As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotXL As FZ_CustomControl.LabelEx
    Friend WithEvents grpDataXorY As FZ_CustomControl.GroupPanel
    Friend WithEvents lblMoveXorY As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxisXorY As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageTypeXorY As FZ_CustomControl.LabelEx
    Friend WithEvents lblXorYStage As FZ_CustomControl.LabelEx
    Friend WithEvents lblXorYCoordinate As FZ_CustomControl.LabelEx
    Friend WithEvents lblXorYCoordinateValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblXthCoordinate As FZ_CustomControl.LabelEx
    Friend WithEvents lblXthCoordinateValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblXLCoordinate As FZ_CustomControl.LabelEx
    Friend WithEvents lblXLCoordinateValue As FZ_CustomControl.LabelEx
    Friend WithEvents grpDataXYZWPR As FZ_CustomControl.GroupPanel
    Friend WithEvents lblXYZWPRRobotType As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRRotPolarVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRRobot As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRRot As FZ_CustomControl.LabelEx
    Friend WithEvents grpParamXYZWPR As FZ_CustomControl.GroupPanel
    Friend WithEvents lblXYZWPRPoseRotationType As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRPoseRotationTypeSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRCameraMountSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRCameraMount As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRGripRobotApplicationSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRGripRobotApplication As FZ_CustomControl.LabelEx
    Friend WithEvents grpPickPlaceParamXYZR As FZ_CustomControl.GroupPanel
    Friend WithEvents lblXYZRPPRobotApplicationSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRPPRobotApplication As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRPPCameraMountSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRPPCameraMount As FZ_CustomControl.LabelEx
    Friend WithEvents lblRobotWarn As FZ_CustomControl.LabelEx
    Friend WithEvents ContextParamName As System.Windows.Forms.ContextMenu
    Friend WithEvents paramName As System.Windows.Forms.MenuItem

    ''' <summary>マシン共通・ユニット個別・ショット間以外のタイトルが更新不要の場合True</summary>
    Private _updateFlag As Integer

    ''' <summary>ListViewに設定された項目が更新可能な場合True</summary>
    Private _itemCheckFlag As Integer

    ''' <summary>選択している名称があるコントロール名</summary>
    Private _jumpIdent As String

    ''' <summary>
    ''' These two indices are ordinary Integer fields, so each starts at 0 until it is assigned, and
    ''' 0 is also a valid first list position.
    ''' </summary>
    Private listIndex As Integer
    Private listIndexTarget As Integer


#Region "定数"

    ''' <summary>ユニットNoの上限</summary>
    Private Const UNITNO_MAX As Integer = 9999

    ''' <summary>
    ''' Fixed limit of 8. Anything sized or checked against it must stay consistent with this value.
    ''' </summary>
    Private Const CAMERA_MAX As Integer = 8

    ''' <summary>Infoファイル名</summary>
    Private Const STAGEDATA_NAME As String = "StageData"

    ''' <summary>Infoファイル名</summary>
    Private Const ROBOTDATA_NAME As String = "RobotData"

    '便宜上のもの
    Private Const STAGE_XY As Integer = 0
    ''' <summary>
    ''' Stage codes run from 0 to 6 here, and STAGE_XORY below adds 7. That gives eight distinct,
    ''' gap-free values, so a new stage kind needs a value outside 0–7.
    ''' </summary>
    Private Const STAGE_XYTH As Integer = 1
    Private Const STAGE_THXY As Integer = 2
    Private Const STAGE_UVW As Integer = 3
    Private Const STAGE_UVWR As Integer = 4
    Private Const STAGE_XTH As Integer = 5
    Private Const STAGE_THX As Integer = 6

    ''' <summary>
    ''' Only two axis codes exist, 0 and 1, and they share those values with other 0/1 pairs in this
    ''' region.
    ''' </summary>
    Private Const MOVEAXIS_X As Integer = 0
    Private Const MOVEAXIS_Y As Integer = 1

    ''' <summary>
    ''' Upper bound of 100, kept as a compile-time constant so it cannot be changed at run time.
    ''' </summary>
    Private Const PARALLEL_MAX As Integer = 100

    ''' <summary>
    ''' Left and right coordinate codes, 0 and 1.
    ''' </summary>
    Private Const COORDINATE_L As Integer = 0
    Private Const COORDINATE_R As Integer = 1

    ''' <summary>
    ''' Declared apart from the other stage codes but continuing their sequence as 7.
    ''' </summary>
    Private Const STAGE_XORY As Integer = 7

    ''' <summary>
    ''' Robot codes 0–2 overlap the stage codes. For example, 0 is both ROBOT_XYZ and STAGE_XY, so a
    ''' stored value can only be read correctly when it is already known whether it describes a
    ''' robot or a stage.
    ''' </summary>
    Private Const ROBOT_XYZ As Integer = 0
    Private Const ROBOT_XYZR As Integer = 1
    Private Const ROBOT_XYZWPR As Integer = 2

    ''' <summary>
    ''' These are +1 and −1 rather than 0 and 1, so multiplying a quantity by one of them either
    ''' keeps its sign or reverses it. For example, 5 × ROT_NEGATIVE gives −5.
    ''' </summary>
    Private Const ROT_POSITIVE As Integer = 1
    Private Const ROT_NEGATIVE As Integer = -1

    ''' <summary>
    ''' Four direction codes, 0 to 3. Each pairs an axis with a sign, so X_NEGATIVE (1) and
    ''' Y_POSITIVE (2) are adjacent values even though they are on different axes.
    ''' </summary>
    Private Const X_POSITIVE As Integer = 0
    Private Const X_NEGATIVE As Integer = 1
    Private Const Y_POSITIVE As Integer = 2
    Private Const Y_NEGATIVE As Integer = 3

    ''' <summary>
    ''' Application codes 0 and 1. Like the camera-mount, pose and position pairs that follow, these
    ''' are bare Integer constants, so passing a code from the wrong pair still compiles without any
    ''' warning.
    ''' </summary>
    Private Const APP_GRIP_CORRECT As Integer = 0
    Private Const APP_PICK_PLACE As Integer = 1

    ''' <summary>
    ''' Camera-mount codes: 0 is fixed and 1 is on-hand.
    ''' </summary>
    Private Const CAMERA_MOUNT_FIX As Integer = 0
    Private Const CAMERA_MOUNT_ONHAND As Integer = 1

    ''' <summary>
    ''' Pose rotation-order codes: 0 is ZYX Euler and 1 is ZYZ Euler.
    ''' </summary>
    Private Const POSE_EULER_ZYX As Integer = 0
    Private Const POSE_EULER_ZYZ As Integer = 1

    ''' <summary>
    ''' Position-source codes: 0 is fixed and 1 is measured. They share their values with every
    ''' other 0/1 pair above.
    ''' </summary>
    Private Const FIXED_POSITION As Integer = 0
    Private Const MEASURE_POSITION As Integer = 1

    ''' <summary>表示データのエリア高さ(表示選択有り)</summary>
    Private Const DISP_HEIGHT As Integer = 271

    ''' <summary>表示データのエリア高さ(表示選択無し)</summary>
    Private Const NO_DISP_HEIGHT As Integer = 231
#End Region

End Class

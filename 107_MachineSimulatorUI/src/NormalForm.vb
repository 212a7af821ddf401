' Designer-generated partial form derived from ProcItemForm that declares robot-related labels and
' group panels, plus private integer constants encoding machine settings. The settings cover stage
' kinds, move axis, coordinate handedness, robot kind, rotation sign, origin direction,
' application, camera mount, pose convention, positioning mode and sub-folder numbers. Most groups
' are small zero-based codes, so a setting's value is its position in the group.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Form は、Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods elsewhere in the partial class attach handlers to these controls
    ''' with Handles clauses, and assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lblXYZRGripRobotApplication As FZ_CustomControl.LabelEx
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
    Friend WithEvents lblRobotWarn As FZ_CustomControl.LabelEx

    '// 定数//////////////////////////////////////////////////////////////////////////////////////////////////////////
    '#24686 ADD-S 2014/10/27 Unit番号最大値を確保する為
    Private Const UNITNO_MAX As Integer = 9999
    '#24686 ADD-E 2014/10/27 Unit番号最大値を確保する為
    Private Const STAGEDATA_NAME As String = "StageData"    'マシンデータ名(ステージ)
    Private Const ROBOTDATA_NAME As String = "RobotData"    'マシンデータ名(ロボット)

    '// #2024
    '// ステージ種類
    Private Const STAGE_XY As Integer = 0
    ''' <summary>
    ''' Stage codes run consecutively from STAGE_XY = 0 up to STAGE_XORY = 7, giving eight distinct
    ''' stage kinds.
    ''' </summary>
    Private Const STAGE_XYTH As Integer = 1
    Private Const STAGE_THXY As Integer = 2
    Private Const STAGE_UVW As Integer = 3
    Private Const STAGE_UVWR As Integer = 4
    Private Const STAGE_XT As Integer = 5
    Private Const STAGE_TX As Integer = 6
    Private Const STAGE_XORY As Integer = 7             ' Add 2015/07/16 Xまたはスライダーをマシンパラメータに追加対応

    '// 移動軸
    Private Const MOVEAXIS_X As Integer = 0
    Private Const MOVEAXIS_Y As Integer = 1

    '// 座標系
    Private Const COORDINATE_L As Integer = 0
    Private Const COORDINATE_R As Integer = 1

    '// ロボット種別
    Private Const ROBOT_XYZ As Integer = 0
    ''' <summary>
    ''' Robot kinds are 0 to 2, so ROBOT_XYZWPR = 2 is the largest code.
    ''' </summary>
    Private Const ROBOT_XYZR As Integer = 1
    Private Const ROBOT_XYZWPR As Integer = 2

    '//座標系
    Private Const ROT_POSITIVE As Integer = 1
    ''' <summary>
    ''' These two are signed values of +1 and -1 rather than zero-based codes like the other groups.
    ''' </summary>
    Private Const ROT_NEGATIVE As Integer = -1

    '// 原点軸方向
    Private Const X_POSITIVE As Integer = 0
    ''' <summary>
    ''' Within the four direction codes, positive directions are even and negative ones odd, so
    ''' Y_NEGATIVE is 3.
    ''' </summary>
    Private Const X_NEGATIVE As Integer = 1
    Private Const Y_POSITIVE As Integer = 2
    Private Const Y_NEGATIVE As Integer = 3

    '// ロボットアプリケーション
    Private Const APP_GRIP_CORRECT As Integer = 0
    Private Const APP_PICK_PLACE As Integer = 1

    '// カメラマウント
    Private Const CAMERA_MOUNT_FIX As Integer = 0
    Private Const CAMERA_MOUNT_ONHAND As Integer = 1

    '// 姿勢
    Private Const POSE_EULER_ZYX As Integer = 0
    ''' <summary>
    ''' The two pose codes separate the ZYX and ZYZ Euler angle orders.
    ''' </summary>
    Private Const POSE_EULER_ZYZ As Integer = 1

    '// ロボット位置決め制御(固定or計測)
    Private Const FIXED_POSITION As Integer = 0
    ''' <summary>
    ''' Positioning is either fixed (0) or measured (1).
    ''' </summary>
    Private Const MEASURE_POSITION As Integer = 1

    '// サブフォルダサブ番号
    Private Const SUBNO_OUTPUTIMAGE As Integer = 40000           '// 入力画像を出力
    ''' <summary>
    ''' Both sub numbers are above UNITNO_MAX (9999).
    ''' </summary>
    Private Const SUBNO_CURSORDISP As Integer = 40016            '// カーソル表示

End Class

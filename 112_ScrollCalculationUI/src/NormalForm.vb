' Declares the controls and constants for a calculation settings form that extends
' ProcItemForm.ProcItemForm, as the designer-generated part of a partial class. The WithEvents
' fields are the form's custom controls: group panels of captions and value labels for axis kind,
' axis setting and coordinate setting; calculation boxes for standard positions and offsets; limit
' boxes; and an image button. Controls ending in 1 form a set without an R axis, and those ending
' in 2 add R-axis labels and a fourth TH/R pair. Private integer codes name stage types, robot
' types, rotation and X/Y directions, measure modes and layout sizes, and two fields hold the
' current selection index and a change flag.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports VM_Enum
Imports VM_Basic
Imports FZ_PanDAForm


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Container in the standard Windows Forms designer pattern, where non-control components are
    ''' registered so that disposing the form also disposes them.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets handlers attach to these controls with Handles clauses; reassigning a field
    ''' moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents grpAxisKind1 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblAxisV1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisW1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisU1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisKindW1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisKindU1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisKindV1 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' TH and R caption and value labels come in matched pairs, TH1 with R1 and so on, three pairs
    ''' in this set and four in the set ending in 2.
    ''' </summary>
    Friend WithEvents grpAxisSetting1 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblTH3_1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH2_1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR3_1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR2_1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH1_1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR1_1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH1Value1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH2Value1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH3Value1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR1Value1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR2Value1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR3Value1 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Each U, V and W axis has an X and a Y value label, plus a rotation-center X and Y pair, so
    ''' each axis takes two labels in this group.
    ''' </summary>
    Friend WithEvents grpCoordSetting1 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblUYValue1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblVYValue1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWYValue1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterYValue1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotCenterY1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWY1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotCenterX1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblVY1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWX1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblVX1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblUY1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblUX1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblUXValue1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblVXValue1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWXValue1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterXValue1 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Rotation and stage labels for the UVWR layout, sitting beside the UVW-only set that ends in
    ''' 1.
    ''' </summary>
    Friend WithEvents grpDataUVWR As FZ_CustomControl.GroupPanel
    Friend WithEvents lblStageType5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotPolarVal5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageUVWR As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotUVWR As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The axis kind group for the set ending in 2 holds an R row in addition to the U, V and W
    ''' rows of the set ending in 1.
    ''' </summary>
    Friend WithEvents grpAxisKind2 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblAxisR2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisV2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisW2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisU2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisKindW2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisKindR2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisKindU2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisKindV2 As FZ_CustomControl.LabelEx
    Friend WithEvents grpAxisSetting2 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblTH4_2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH3_2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR4_2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH2_2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR3_2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR2_2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH1_2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR1_2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH1Value2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH2Value2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH3Value2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH4Value2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR1Value2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR2Value2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR3Value2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblR4Value2 As FZ_CustomControl.LabelEx
    Friend WithEvents grpCoordSetting2 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblUYValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblVYValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWYValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterYValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRYValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotCenterY2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRY2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWY2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotCenterX2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRX2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblVY2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWX2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblVX2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblUY2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblUX2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblUXValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblVXValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWXValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterXValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRXValue2 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' X and Y boxes come in matched pairs in each group, and the groups for measure offset,
    ''' standard offset and standard position all use CalculationBox.
    ''' </summary>
    Friend WithEvents grpMeasOffsetSettingXY As FZ_CustomControl.GroupPanel
    Friend WithEvents lblOffsetMeasY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOffsetMeasX As FZ_CustomControl.LabelEx
    Friend WithEvents calOffsetMeasY2 As FZ_CustomControl.CalculationBox
    Friend WithEvents calOffsetMeasX2 As FZ_CustomControl.CalculationBox
    Friend WithEvents grpStdOffsetSettingXY As FZ_CustomControl.GroupPanel
    Friend WithEvents lblOffsetY2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblOffsetX2 As FZ_CustomControl.LabelEx
    Friend WithEvents calOffsetStdY2 As FZ_CustomControl.CalculationBox
    Friend WithEvents calOffsetStdX2 As FZ_CustomControl.CalculationBox
    Friend WithEvents grpStdSettingXY As FZ_CustomControl.GroupPanel
    Friend WithEvents calStandardPosY2 As FZ_CustomControl.CalculationBox
    Friend WithEvents calStandardPosX2 As FZ_CustomControl.CalculationBox
    Friend WithEvents LabelEx66 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Four LimitBox controls share this panel, and LOCATION_LMTX and LOCATION_LMTY below are named
    ''' for limit-box positions.
    ''' </summary>
    Friend WithEvents GroupPanel5 As FZ_CustomControl.GroupPanel
    Friend WithEvents LimitBox26 As FZ_CustomControl.LimitBox
    Friend WithEvents LimitBox27 As FZ_CustomControl.LimitBox
    Friend WithEvents LimitBox28 As FZ_CustomControl.LimitBox
    Friend WithEvents LimitBox29 As FZ_CustomControl.LimitBox
    Friend WithEvents LabelEx67 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx68 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx69 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx70 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx71 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx72 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx73 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx74 As FZ_CustomControl.LabelEx
    Friend WithEvents ImageButton1 As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx75 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Caption and value label pairs for the X-or-Y, theta and L coordinate readouts.
    ''' </summary>
    Friend WithEvents lblXorYCoordinate As FZ_CustomControl.LabelEx
    Friend WithEvents lblXorYCoordinateValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblXthCoordinate As FZ_CustomControl.LabelEx
    Friend WithEvents lblXthCoordinateValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblXLCoordinate As FZ_CustomControl.LabelEx
    Friend WithEvents lblXLCoordinateValue As FZ_CustomControl.LabelEx

#Region "Define Variable"
    Private Const UNITNUM_MAX As Integer = 10000
    ''' <summary>
    ''' Fixed names that keep stage data and robot data separate when they are stored or looked up
    ''' by name.
    ''' </summary>
    Private Const STAGEDATA_NAME As String = "StageData"
    Private Const ROBOTDATA_NAME As String = "RobotData"
    '*** Stage Type ***
    Private Const STAGE_XY As Integer = 0
    ''' <summary>
    ''' Stage type codes: together with STAGE_XT, STAGE_TX and STAGE_XORY further down, they use
    ''' each value from 0 to 7 exactly once, so a new type needs a value outside that range.
    ''' </summary>
    Private Const STAGE_XYT As Integer = 1
    Private Const STAGE_TXY As Integer = 2
    Private Const STAGE_UVW As Integer = 3
    Private Const STAGE_UVWR As Integer = 4

    ''' <summary>
    ''' Layout sizes: the X-or-Y height is 50 less than the XYT height (122 - 72).
    ''' </summary>
    Private Const HEIGHT_XORY As Integer = 72
    Private Const HEIGHT_XYT As Integer = 122
    Private Const LOCATION_X As Integer = 30
    Private Const LOCATION_Y As Integer = 70
    Private Const LOCATION_LMTX As Integer = 44
    Private Const LOCATION_LMTY As Integer = 87
    ''' <summary>
    ''' Stage types 5 and 6 continue the 0 to 4 codes above, so they can never be mistaken for any
    ''' of them.
    ''' </summary>
    Private Const STAGE_XT As Integer = 5
    Private Const STAGE_TX As Integer = 6
    ''' <summary>
    ''' Move-axis codes, where 0 selects X and 1 selects Y.
    ''' </summary>
    Private Const MOVEAXIS_X As Integer = 0
    Private Const MOVEAXIS_Y As Integer = 1
    ''' <summary>
    ''' Coordinate side codes, where 0 is L and 1 is R; they reuse the values of the move-axis
    ''' codes, so the two sets must not be compared with each other.
    ''' </summary>
    Private Const COORDINATE_L As Integer = 0
    Private Const COORDINATE_R As Integer = 1
    ''' <summary>
    ''' Last stage type code, 7, coming straight after STAGE_TX.
    ''' </summary>
    Private Const STAGE_XORY As Integer = 7
    '*** Robot Type ***
    Private Const ROBOT_XYZ As Integer = 0
    ''' <summary>
    ''' Robot type codes: 0 for XYZ and 1 for XYZR, the extra R axis being the only difference their
    ''' names show.
    ''' </summary>
    Private Const ROBOT_XYZR As Integer = 1

    '*** ROT Direction ***
    Private Const ROT_POSITIVE As Integer = 1
    ''' <summary>
    ''' Rotation directions are +1 and -1, not 0 and 1, so a value can be multiplied straight into
    ''' an angle to keep or flip its sign.
    ''' </summary>
    Private Const ROT_NEGATIVE As Integer = -1

    '*** X Direction ***
    Private Const X_POSITIVE As Integer = 0
    ''' <summary>
    ''' X directions take 0 and 1 and Y directions take 2 and 3, so one integer holds any of the
    ''' four directions with no overlap.
    ''' </summary>
    Private Const X_NEGATIVE As Integer = 1

    '*** Y Direction ***
    Private Const Y_POSITIVE As Integer = 2
    ''' <summary>
    ''' Y direction codes continue from the X codes, so a value of 2 or more always means a Y
    ''' direction.
    ''' </summary>
    Private Const Y_NEGATIVE As Integer = 3

    '*** Measure PosX/PosY ***
    Private Const FIXED_POSITION As Integer = 0
    ''' <summary>
    ''' Measure modes for the X and Y positions: 0 means a fixed position and 1 means a measured
    ''' one.
    ''' </summary>
    Private Const MEASURE_POSITION As Integer = 1

    ''' <summary>
    ''' Fixed point count used by this form.
    ''' </summary>
    Private Const POINT_NUM As Integer = 5

#Region "Normal Variables "
    ''' <summary>
    ''' Index of the current selection, kept between events.
    ''' </summary>
    Private selectIndex As Integer
    ''' <summary>
    ''' Flag for an index change, kept beside selectIndex.
    ''' </summary>
    Private flagIndexChange As Boolean
#End Region

#End Region


End Class

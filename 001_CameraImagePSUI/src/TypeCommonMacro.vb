''' <summary>
''' Shared numbering for the UI: tab indices for the main, filter and filter-setting tab controls,
''' the 4- or 8-image input pattern, view modes, the kind of image shown, and image numbers. Every
''' enum except ImageNo counts up from 0. ImageNo uses explicit values: inputs 1 to 8 are 16 to 23
''' and outputs 1 to 6 are 1 to 6.
''' </summary>
Public Class TypeCommonMacro
    'デフォルトタブ番号定義
    Enum NormalTabNo
        CAMERA_SET_INDEX = 0
        FILTER_INDEX
        OUTIMAGE_SET_INDEX
        WHITEBALANCE_INDEX
        CALIBRATION_INDEX
        FOCUS_INDEX
        CAMERASELECT_INDEX
    End Enum

    'フィルタタブ番号定義
    Enum FilterTabNo
        LIGHT_SET_INDEX = 0
        FILTER_SET_INDEX
    End Enum

    'フィルタ設定タブ番号定義
    Enum SetFilterTabNo
        SHAPE_1_INDEX = 0
        SHAPE_2_INDEX
        SHAPE_3_INDEX
        TEXTURE_INDEX
        FULLLIGHT_INDEX
    End Enum

    '画像枚数定義
    Enum ImageInputPattern
        ''' <summary>
        ''' PATTERN_8 has value 1, the same value the table managers test inputPattern against when
        ''' picking 24.
        ''' </summary>
        PATTERN_4 = 0
        PATTERN_8
    End Enum

    '表示モード定義
    Enum ViewModeKind
        IMAGE_LIST = 0
        FILTER_LIST
        INDIVIDUAL
    End Enum

    '表示画像種別
    Enum DispImageKind
        IMAGE_LIST_4 = 0
        IMAGE_LIST_8
        FILTER_LIST
        INDIVIDUAL
        FILTER_SET_SHAPE
        FILTER_SET_TEXTURE
        FILTER_SET_FULLLIGHT
        OUTIMAGE_SET
        WHITEBALANCE
        CALIBRATION
        CAMERASELECT
        LENS_SET
    End Enum

    'Imageの定義
    Enum ImageNo
        IN_IMAGE_1 = 16
        IN_IMAGE_2 = 17
        IN_IMAGE_3 = 18
        IN_IMAGE_4 = 19
        IN_IMAGE_5 = 20
        IN_IMAGE_6 = 21
        IN_IMAGE_7 = 22
        IN_IMAGE_8 = 23
        ''' <summary>
        ''' Shares value 20 with IN_IMAGE_5, so the number 20 alone cannot tell the fifth input from
        ''' the 4-image full light.
        ''' </summary>
        IN_IMAGE_FULLLIGHT4 = 20
        IN_IMAGE_FULLLIGHT8 = 24
        OUT_IMAGE_SAHPE_1 = 1
        OUT_IMAGE_SAHPE_2 = 2
        OUT_IMAGE_SAHPE_3 = 3
        OUT_IMAGE_TEXTURE = 4
        OUT_IMAGE_GRADX = 5
        OUT_IMAGE_GRADY = 6
        OUT_IMAGE_FULLLIGHT_20 = IN_IMAGE_FULLLIGHT4
        OUT_IMAGE_FULLLIGHT_24 = IN_IMAGE_FULLLIGHT8
    End Enum
End Class

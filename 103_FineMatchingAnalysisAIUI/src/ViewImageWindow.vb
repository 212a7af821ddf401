''' <summary>
''' A tool window that shows an image in a setup image window and adapts to the page type given at
''' construction. On the optimize page it lets the user pick one of six display images and three
''' result graphics and step through defects; on other pages it draws a figure overlay instead.
''' ValueUpdatedProc is the shared refresh: the property setters, both combo boxes and every defect
''' move end in it, and it picks the image window's subNo or overlay figure before redrawing. Defect
''' navigation reads the defect count from unit data "dispDefect.l", caps it, writes the chosen
''' index to "dispDefect.labelNo", then reads that defect's position and area back to pan and zoom.
''' The parent form's location is saved to the model when LostFocusProc runs and restored when
''' visibility changes.
''' </summary>
Public Class ViewImageWindow
    Inherits ProcItemDialog.ToolWindow

#Region "プロパティ"
    ''' <summary>
    ''' Supplies the unit number, the image file list and the saved window location; every method
    ''' below dereferences it, so it must be set before InitControl runs.
    ''' </summary>
    Dim m_model As Model = Nothing
    ''' <summary>
    ''' Fixed at construction; selects which branch of InitControl and ValueUpdatedProc runs.
    ''' </summary>
    Dim m_windowType As ImageFileListControl.ListTypeValue = ImageFileListControl.ListTypeValue.None
    ''' <summary>
    ''' -1 means no file; the optimize branch offsets subNo to compensate, and the other branch
    ''' clears the overlay for any index outside the file list.
    ''' </summary>
    Dim m_imageFileNo As Integer = -1
    Dim m_figureNo As Integer = -1
    Dim WithEvents m_imageWindow As FZ_CustomControl.SetupImageWindow = Nothing

    ''' <summary>
    ''' Defect count as last read from unit data, after capping at m_defectCountAll.
    ''' </summary>
    Dim m_defectCount As Integer = 0
    ''' <summary>
    ''' Zero-based index of the current defect; kept between calls and wrapped by the previous/next
    ''' buttons.
    ''' </summary>
    Dim m_defectLocation As Integer = 0
    ''' <summary>
    ''' Cap applied to the count each time it is read from unit data.
    ''' </summary>
    Dim m_defectCountAll As Integer = 2500

    ''' <summary>
    ''' Setting the file number refreshes at once, so subNo or the overlay follows the new file.
    ''' </summary>
    Public Property ImageFileNo() As Integer
        Get
            Return m_imageFileNo
        End Get
        Set(ByVal Value As Integer)
            m_imageFileNo = Value
            ValueUpdatedProc()
        End Set
    End Property

    ''' <summary>
    ''' Setting the figure number also triggers a full refresh through ValueUpdatedProc.
    ''' </summary>
    Public Property FigureNo() As Integer
        Get
            Return m_figureNo
        End Get
        Set(ByVal Value As Integer)
            m_figureNo = Value
            ValueUpdatedProc()
        End Set
    End Property

    ''' <summary>
    ''' Maps directly onto the invalid-image panel's visibility; InitControl starts it hidden.
    ''' </summary>
    Public Property DisplayInvalidImage() As Boolean
        Get
            Return pnlInvalidImage.Visible
        End Get
        Set(ByVal Value As Boolean)
            pnlInvalidImage.Visible = Value
        End Set
    End Property

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' m_model and m_windowType must be assigned before InitControl, because setting the combo
    ''' indexes there raises SelectedIndexChanged and runs ValueUpdatedProc, which reads both.
    ''' </summary>
    Public Sub New(ByVal model As Model, ByVal type As ImageFileListControl.ListTypeValue)

        ' この呼び出しは、プロ デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しのあとで初期化を追加します。
        m_model = model
        m_windowType = type
        SetMessageText()
        Call InitControl()

    End Sub
    ''' <summary>
    ''' Saves the parent form's position so OnVisibleChanged can put the window back in the same
    ''' place.
    ''' </summary>
    Public Overrides Sub LostFocusProc()
        MyBase.LostFocusProc()
        m_model.PreviousPreviewWindowLocation = Me.ParentForm.Location
    End Sub

#End Region

#Region "値更新時の設定"
    ''' <summary>
    ''' 値が更新された時の処理
    ''' </summary>
    Public Overrides Sub ValueUpdatedProc()
        ' On the optimize page, subNo encodes (display setting + 1) * 100000 + graphic * 10000 +
        ' file number, e.g. setting 2, graphic 1, file 7 gives 310007. If either combo has no
        ' selection (-1), no branch matches and subNo keeps its previous value.
        MyBase.ValueUpdatedProc()
        If m_windowType = ImageFileListControl.ListTypeValue.OptimizePage Then

            ' サブ番号の設定
            If tscDisplaySetting.SelectedIndex = 0 And tscDisplayGraphic.SelectedIndex = 0 Then
                imgFileImage.SetupImageWindow.subNo = 100000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 0 And tscDisplayGraphic.SelectedIndex = 1 Then
                imgFileImage.SetupImageWindow.subNo = 110000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 0 And tscDisplayGraphic.SelectedIndex = 2 Then
                imgFileImage.SetupImageWindow.subNo = 120000 + m_imageFileNo

            ElseIf tscDisplaySetting.SelectedIndex = 1 And tscDisplayGraphic.SelectedIndex = 0 Then
                imgFileImage.SetupImageWindow.subNo = 200000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 1 And tscDisplayGraphic.SelectedIndex = 1 Then
                imgFileImage.SetupImageWindow.subNo = 210000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 1 And tscDisplayGraphic.SelectedIndex = 2 Then
                imgFileImage.SetupImageWindow.subNo = 220000 + m_imageFileNo

            ElseIf tscDisplaySetting.SelectedIndex = 2 And tscDisplayGraphic.SelectedIndex = 0 Then
                imgFileImage.SetupImageWindow.subNo = 300000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 2 And tscDisplayGraphic.SelectedIndex = 1 Then
                imgFileImage.SetupImageWindow.subNo = 310000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 2 And tscDisplayGraphic.SelectedIndex = 2 Then
                imgFileImage.SetupImageWindow.subNo = 320000 + m_imageFileNo

            ElseIf tscDisplaySetting.SelectedIndex = 3 And tscDisplayGraphic.SelectedIndex = 0 Then
                imgFileImage.SetupImageWindow.subNo = 400000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 3 And tscDisplayGraphic.SelectedIndex = 1 Then
                imgFileImage.SetupImageWindow.subNo = 410000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 3 And tscDisplayGraphic.SelectedIndex = 2 Then
                imgFileImage.SetupImageWindow.subNo = 420000 + m_imageFileNo

            ElseIf tscDisplaySetting.SelectedIndex = 4 And tscDisplayGraphic.SelectedIndex = 0 Then
                imgFileImage.SetupImageWindow.subNo = 500000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 4 And tscDisplayGraphic.SelectedIndex = 1 Then
                imgFileImage.SetupImageWindow.subNo = 510000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 4 And tscDisplayGraphic.SelectedIndex = 2 Then
                imgFileImage.SetupImageWindow.subNo = 520000 + m_imageFileNo

            ElseIf tscDisplaySetting.SelectedIndex = 5 And tscDisplayGraphic.SelectedIndex = 0 Then
                imgFileImage.SetupImageWindow.subNo = 600000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 5 And tscDisplayGraphic.SelectedIndex = 1 Then
                imgFileImage.SetupImageWindow.subNo = 610000 + m_imageFileNo
            ElseIf tscDisplaySetting.SelectedIndex = 5 And tscDisplayGraphic.SelectedIndex = 2 Then
                imgFileImage.SetupImageWindow.subNo = 620000 + m_imageFileNo
            End If
            ' With no file, 310000 + (-1) = 309999 becomes 310000 again, so the bare base code is
            ' used.
            If m_imageFileNo = -1 Then imgFileImage.SetupImageWindow.subNo += 1

            ' The highlighted buttons and the defect counter are brought in line with the combos
            ' after every optimize-page update.
            tsbDisplayImageN()
            tsbDisplayGraphicN()
            tslDefectCountUpdate()
        ElseIf m_windowType = ImageFileListControl.ListTypeValue.LearningPage Then
            ' The learning page always shows unit figure 0, whatever the file number.
            fgoMeasureArea.FigureData = ProcItemDialog.FigureManager.GetUnitFigure(m_model.UnitNo, 0)
        Else
            ' The bounds check keeps ImageFileList from being indexed with -1 or a stale index
            ' after the list shrinks.
            If m_model.ImageFileList.Count > m_imageFileNo AndAlso 0 <= m_imageFileNo Then
                fgoMeasureArea.FigureData = ProcItemDialog.FigureManager.CreateFigureList( _
                                                m_model.ImageFileList(m_imageFileNo).DefectMarkingFigureData)
            Else
                fgoMeasureArea.FigureData = Nothing
            End If
        End If
        ' Every branch ends here, so the image is redrawn after any change.
        imgFileImage.SetupImageWindow.Refresh()

    End Sub
#End Region

#Region "初期設定"
    Private Sub InitControl()
        imgFileImage.SetupImageWindow.unitNo = m_model.UnitNo
        ' Starting value used until a combo selection replaces it; on other page types it stays
        ' unchanged.
        imgFileImage.SetupImageWindow.subNo = 10000
        ' FigureOverlayを変更するタイミングで呼び出されるため順番を考える
        If m_windowType <> ImageFileListControl.ListTypeValue.OptimizePage Then
            ' The optimize page shows results through subNo instead, so the overlay is never
            ' attached there.
            fgoMeasureArea.SetupImageWindow = imgFileImage.SetupImageWindow
        End If

        m_imageWindow = imgFileImage.SetupImageWindow

        If m_windowType = ImageFileListControl.ListTypeValue.OptimizePage Then
            ' The numeric prefixes match the indexes used by the subNo mapping and by the button
            ' click handlers.
            tscDisplaySetting.Items.Add("0. " & Common.GetText("MeasureImage"))
            tscDisplaySetting.Items.Add("1. " & Common.GetText("DifferenceBinaryImage"))
            tscDisplaySetting.Items.Add("2. " & Common.GetText("DifferenceGrayImage"))
            tscDisplaySetting.Items.Add("3. " & Common.GetText("ReconstImage"))
            tscDisplaySetting.Items.Add("4. " & Common.GetText("LabelingBinaryImage"))
            tscDisplaySetting.Items.Add("5. " & Common.GetText("DefectOverlayImage"))
            tscDisplayGraphic.Items.Add("0. " & Common.GetText("NoneResult"))
            tscDisplayGraphic.Items.Add("1. " & Common.GetText("ResultGraphicCursor"))
            tscDisplayGraphic.Items.Add("2. " & Common.GetText("ResultGraphicCircle"))
            ' Each assignment raises SelectedIndexChanged. The first runs while the graphic index
            ' is still -1, so subNo is unchanged; the second yields 110000 + (-1) + 1 = 110000 for
            ' the initial file number -1.
            tscDisplaySetting.SelectedIndex = 0
            tscDisplayGraphic.SelectedIndex = 1
        Else
            ' 最適化中以外は表示しない
            tspDisplaySetting.Visible = False
            ' The toolbars are hidden on other pages, so the display and defect handlers cannot be
            ' reached there from the UI.
            tspDisplayGraphic.Visible = False
            tspMoveToDetect.Visible = False
        End If

        ' 無効画像表示
        pnlInvalidImage.Visible = False
    End Sub

#End Region

#Region "メッセージ変換"
    ''' <summary>
    ''' The tooltips use the same text keys as the combo items, so each button and its combo entry
    ''' read alike.
    ''' </summary>
    Private Sub SetMessageText()
        tslDisplaySetting.Text = Common.GetText("DisplaySetting")
        tslDisplayGraphic.Text = Common.GetText("Graphic")
        tslMoveToDetect.Text = Common.GetText("MoveToDetect")

        tsbDisplayImage0.ToolTipText = Common.GetText("MeasureImage")
        tsbDisplayImage1.ToolTipText = Common.GetText("DifferenceBinaryImage")
        tsbDisplayImage2.ToolTipText = Common.GetText("DifferenceGrayImage")
        tsbDisplayImage3.ToolTipText = Common.GetText("ReconstImage")
        tsbDisplayImage4.ToolTipText = Common.GetText("LabelingBinaryImage")
        tsbDisplayImage5.ToolTipText = Common.GetText("DefectOverlayImage")

        tsbDisplayGraphic0.ToolTipText = Common.GetText("NoneResult")
        tsbDisplayGraphic1.ToolTipText = Common.GetText("ResultGraphicCursor")
        tsbDisplayGraphic2.ToolTipText = Common.GetText("ResultGraphicCircle")
    End Sub
#End Region

#Region "ボタン表示切替え"
    ''' <summary>
    ''' All six buttons are reset to light gray and only the selected one is made yellow; an index
    ''' of -1 leaves all gray.
    ''' </summary>
    Private Sub tsbDisplayImageN()
        tsbDisplayImage0.BackColor = Color.FromArgb(255, 243, 243, 243)
        tsbDisplayImage1.BackColor = Color.FromArgb(255, 243, 243, 243)
        tsbDisplayImage2.BackColor = Color.FromArgb(255, 243, 243, 243)
        tsbDisplayImage3.BackColor = Color.FromArgb(255, 243, 243, 243)
        tsbDisplayImage4.BackColor = Color.FromArgb(255, 243, 243, 243)
        tsbDisplayImage5.BackColor = Color.FromArgb(255, 243, 243, 243)

        Select Case tscDisplaySetting.SelectedIndex
            Case 0
                tsbDisplayImage0.BackColor = Color.Yellow
            Case 1
                tsbDisplayImage1.BackColor = Color.Yellow
            Case 2
                tsbDisplayImage2.BackColor = Color.Yellow
            Case 3
                tsbDisplayImage3.BackColor = Color.Yellow
            Case 4
                tsbDisplayImage4.BackColor = Color.Yellow
            Case 5
                tsbDisplayImage5.BackColor = Color.Yellow
        End Select
    End Sub

    ''' <summary>
    ''' Same highlight scheme for the three graphic buttons.
    ''' </summary>
    Private Sub tsbDisplayGraphicN()
        tsbDisplayGraphic0.BackColor = Color.FromArgb(255, 243, 243, 243)
        tsbDisplayGraphic1.BackColor = Color.FromArgb(255, 243, 243, 243)
        tsbDisplayGraphic2.BackColor = Color.FromArgb(255, 243, 243, 243)

        Select Case tscDisplayGraphic.SelectedIndex
            Case 0
                tsbDisplayGraphic0.BackColor = Color.Yellow
            Case 1
                tsbDisplayGraphic1.BackColor = Color.Yellow
            Case 2
                tsbDisplayGraphic2.BackColor = Color.Yellow
        End Select
    End Sub
#End Region

#Region "画像表示"
    ''' <summary>
    ''' The buttons only change the combo index; the combo's SelectedIndexChanged does the refresh,
    ''' and clicking the current choice raises no event.
    ''' </summary>
    Private Sub tsbDisplayImage0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisplayImage0.Click
        tscDisplaySetting.SelectedIndex = 0
    End Sub
    Private Sub tsbDisplayImage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisplayImage1.Click
        tscDisplaySetting.SelectedIndex = 1
    End Sub
    Private Sub tsbDisplayImage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisplayImage2.Click
        tscDisplaySetting.SelectedIndex = 2
    End Sub
    Private Sub tsbDisplayImage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisplayImage3.Click
        tscDisplaySetting.SelectedIndex = 3
    End Sub
    Private Sub tsbDisplayImage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisplayImage4.Click
        tscDisplaySetting.SelectedIndex = 4
    End Sub
    Private Sub tsbDisplayImage5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisplayImage5.Click
        tscDisplaySetting.SelectedIndex = 5
    End Sub
#End Region

#Region "表示設定切替え"
    ''' <summary>
    ''' Same pattern: the combo change event, not the click, triggers ValueUpdatedProc.
    ''' </summary>
    Private Sub tsbDisplayGraphic0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisplayGraphic0.Click
        tscDisplayGraphic.SelectedIndex = 0
    End Sub
    Private Sub tsbDisplayGraphic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisplayGraphic1.Click
        tscDisplayGraphic.SelectedIndex = 1
    End Sub
    Private Sub tsbDisplayGraphic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDisplayGraphic2.Click
        tscDisplayGraphic.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' The label shows the last valid index (count - 1) rather than the count, except when the
    ''' count is 0. With count 5 and location 7, the location is clamped to 4 and both the text box
    ''' and the label show 4. With an empty image list, the count is not re-read and the stored
    ''' value is shown.
    ''' </summary>
    Private Sub tslDefectCountUpdate()
        If m_model.ImageFileList.Count > 0 Then
            m_defectCount = Common.GetIntValue(m_model.UnitNo, "dispDefect.l")

            ' 不良数を制限する
            If m_defectCount > m_defectCountAll Then m_defectCount = m_defectCountAll

            If m_defectCount = 0 Then
                ' Assigning Text raises TextChanged when the text differs, and that handler
                ' validates the value against the count.
                txtDefectAreaCount.Text = 0
                tslDefectAreaCount.Text = Format("/" & Format(Common.GetText("DefectAreaCount"), m_defectCount), "")
            ElseIf m_defectLocation >= m_defectCount Then
                m_defectLocation = m_defectCount - 1
                txtDefectAreaCount.Text = m_defectLocation
                tslDefectAreaCount.Text = Format("/" & Format(Common.GetText("DefectAreaCount"), m_defectCount - 1), "")
            Else
                txtDefectAreaCount.Text = m_defectLocation
                tslDefectAreaCount.Text = Format("/" & Format(Common.GetText("DefectAreaCount"), m_defectCount - 1), "")
            End If
        Else
            txtDefectAreaCount.Text = 0
            tslDefectAreaCount.Text = Format("/" & Format(Common.GetText("DefectAreaCount"), m_defectCount), "")
        End If
    End Sub
#End Region

#Region "欠点移動"
    ''' <summary>
    ''' Handles both typing and programmatic assignments; any exception, such as a failed unit-data
    ''' read, is swallowed and leaves the location unchanged.
    ''' </summary>
    Private Sub txtDefectAreaCount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDefectAreaCount.TextChanged
        Try
            m_defectCount = Common.GetIntValue(m_model.UnitNo, "dispDefect.l")

            ' 不良数を制限する
            If m_defectCount > m_defectCountAll Then m_defectCount = m_defectCountAll

            ' Text that is not a number, is negative, or is not below the capped count, is replaced
            ' with the current location and no move happens.
            If Not IsNumeric(txtDefectAreaCount.Text) Then
                txtDefectAreaCount.Text = m_defectLocation
                Return
            Else
                ' CDbl lets fractional text through, e.g. "2.6" with count 5 passes and CInt
                ' rounds it to 3; with count 5, "5" and "-1" are rejected.
                If CDbl(txtDefectAreaCount.Text) >= m_defectCount OrElse CDbl(txtDefectAreaCount.Text) < 0 Then
                    txtDefectAreaCount.Text = m_defectLocation
                    Return
                Else
                    ' The location is stored before the move, because MoveDefectLocation writes
                    ' m_defectLocation to unit data.
                    m_defectLocation = CInt(txtDefectAreaCount.Text)

                    ' 欠点位置へ移動
                    MoveDefectLocation()
                    Return
                End If
            End If
        Catch ex As Exception
            Return
        End Try


    End Sub

    ''' <summary>
    ''' Steps back with wrap-around: with count 5, location 0 becomes 4. The count is re-read first
    ''' so the wrap uses the current capped value.
    ''' </summary>
    Private Sub tsbMoveToDetectPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMoveToDetectPrev.Click
        Try
            m_defectCount = Common.GetIntValue(m_model.UnitNo, "dispDefect.l")

            ' 不良数を制限する
            If m_defectCount > m_defectCountAll Then m_defectCount = m_defectCountAll
            If m_defectCount = 0 Then
                txtDefectAreaCount.Text = 0
                tslDefectAreaCount.Text = Format("/" & Format(Common.GetText("DefectAreaCount"), m_defectCount), "")
            Else
                If m_defectLocation = 0 Then
                    m_defectLocation = m_defectCount - 1
                Else
                    m_defectLocation = m_defectLocation - 1
                End If

                ' 欠点位置へ移動
                MoveDefectLocation()
            End If
        Catch ex As Exception
            Return
        End Try

    End Sub
    ''' <summary>
    ''' Uses the count from the last read rather than re-reading it; non-numeric text makes CInt
    ''' throw, and the exception is swallowed.
    ''' </summary>
    Private Sub tsbMoveToDetect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMoveToDetect.Click
        Try
            If m_defectCount > 0 Then
                m_defectLocation = CInt(txtDefectAreaCount.Text)

                ' 欠点位置へ移動
                MoveDefectLocation()
            End If
        Catch ex As Exception
            Return
        End Try

    End Sub
    ''' <summary>
    ''' Steps forward with wrap-around: with count 5, location 4 becomes 0.
    ''' </summary>
    Private Sub tsbMoveToDetectNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMoveToDetectNext.Click
        Try
            m_defectCount = Common.GetIntValue(m_model.UnitNo, "dispDefect.l")

            ' 不良数を制限する
            If m_defectCount > m_defectCountAll Then m_defectCount = m_defectCountAll
            If m_defectCount = 0 Then
                txtDefectAreaCount.Text = 0
                tslDefectAreaCount.Text = Format("/" & Format(Common.GetText("DefectAreaCount"), m_defectCount), "")
            Else
                If m_defectLocation = (m_defectCount - 1) Then
                    m_defectLocation = 0
                Else
                    m_defectLocation = m_defectLocation + 1
                End If

                ' 欠点位置へ移動
                MoveDefectLocation()
            End If
        Catch ex As Exception
            Return
        End Try

    End Sub

    ''' <summary>
    ''' The label number is written before the area and position are read, so those reads come after
    ''' the selected defect is set. The method then pans so the defect sits at the window centre and
    ''' zooms by an amount derived from its area.
    ''' </summary>
    Private Sub MoveDefectLocation()

        FZ_FormBase.FZ_FormBase.SetUnitData(m_model.UnitNo, "dispDefect.labelNo", m_defectLocation)

        Dim x As Double = Common.GetDoubleValue(m_model.UnitNo, "dispDefect.ar")
        Dim resultX As Double = Common.GetDoubleValue(m_model.UnitNo, "dispDefect.x")
        Dim resultY As Double = Common.GetDoubleValue(m_model.UnitNo, "dispDefect.y")
        Dim xMag As Double = x
        Dim retMag As Double
        Dim origin As System.Drawing.Point = imgFileImage.SetupImageWindow.origin
        Dim p As Double = imgFileImage.SetupImageWindow.GetMagnification
        Dim wd As Integer
        Dim ht As Integer
        Dim imageWidth As Integer = imgFileImage.SetupImageWindow.Width
        Dim imageHeight As Integer = imgFileImage.SetupImageWindow.Height

        ''矩形の中心を中央に
        Dim dx As Integer = 0
        Dim dy As Integer = 0

        ' Offset that brings image point (resultX, resultY) to the window centre at magnification
        ' p. E.g. resultX 100, p 2, origin.X -50, width 400 gives -200 + 50 + 200 = 50.
        Dim distX As Integer = CInt(-1.0 * (resultX) * p - origin.X + imageWidth / 2)
        Dim distY As Integer = CInt(-1.0 * (resultY) * p - origin.Y + imageHeight / 2)

        imgFileImage.ImageMove(New Size(distX, distY))

        ''エリアが全体表示されるようにズーム率を調整
        wd = imgFileImage.SetupImageWindow.Width
        ht = imgFileImage.SetupImageWindow.Height

        Dim moveLength As Integer = 20

        ''エリアが全体表示されるようにズーム率を調整
        retMag = (ht / (System.Math.Sqrt(xMag) * (100 / moveLength)))
        ' The ratio is turned into a relative step: p 2 to target 10 gives ratio 5 and step 4
        ' (zoom in); p 4 to target 2 gives ratio 0.5 and step 0.5 (zoom out).
        Dim zoom As Double = Math.Abs(retMag / p)
        If 1 < zoom Then
            zoom = zoom - 1.0
        Else
            zoom = 1.0 - zoom
        End If

        imgFileImage.ZoomRatio = zoom
        ' Zooming is about the window centre; when p equals the target, no zoom call is made.
        If p > retMag Then
            imgFileImage.ZoomOut(New System.Drawing.Point(CInt(wd / 2), CInt(ht / 2)))
        ElseIf p < retMag Then
            imgFileImage.ZoomIn(New System.Drawing.Point(CInt(wd / 2), CInt(ht / 2)))
        End If

        ' After the one-off step, ZoomRatio is set back to 0.1.
        imgFileImage.ZoomRatio = 0.1
        ' Refreshes subNo, the button highlights and the defect counter for the new location.
        ValueUpdatedProc()

    End Sub
#End Region ''欠点移動

#Region "画面変更（画像選択）"
        ''' <summary>
        ''' Either combo change routes through ValueUpdatedProc, which reads both indexes together.
        ''' </summary>
        Private Sub tscDisplaySetting_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscDisplaySetting.SelectedIndexChanged
            ValueUpdatedProc()
        End Sub
#End Region

#Region "FigureOverlayクラスの文字列をリサイズする処理を挟む"
        Private Sub imgFileImage_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgFileImage.SizeChanged
            ' FigureOverlayクラスの文字列をリサイズする処理を挟む為にConctrol.invalidate()を呼ぶ処理が必要
            Refresh()
        End Sub
#End Region

#Region "選択切り替え"
    ''' <summary>
    ''' The graphic choice is the second digit of the subNo code, so it needs the same full refresh.
    ''' </summary>
    Private Sub tscDisplayGraphic_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscDisplayGraphic.SelectedIndexChanged
        ValueUpdatedProc()
    End Sub
#End Region

#Region "Windowの表示・非表示時"
   ''' <summary>
   ''' Runs on both show and hide and sets the parent form to the location saved by LostFocusProc;
   ''' it needs ParentForm to be non-null at that point.
   ''' </summary>
   Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        ' イベントの発生メソッドを必ず呼び出す
        MyBase.OnVisibleChanged(e)

        '' 画面の表示があった時
        Me.ParentForm.Location = m_model.PreviousPreviewWindowLocation
   End Sub

#End Region ''画面の表示

End Class

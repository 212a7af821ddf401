' Stand-in for the controller's platform: the plain measurement (the scene's units run in order on their stored data, no image processing) and the windows the controller draws into (judge, time, unit text, image panes), as the operator program (104) uses them.
Imports System.Collections.Generic
Imports System.Diagnostics

Namespace FZPlatform

    ''' <summary>
    ''' The measurement: each unit of the current scene judges by its stored "Judge" value (1 OK,
    ''' -1 NG; OK where it holds none); the total is NG where any unit is NG. A camera image is a blank
    ''' image of [SystemInfo] ImageWidth x ImageHeight; a measurement again on a file uses that file.
    ''' </summary>
    Public Module Measurement

        Private ReadOnly m_lock As New Object
        Private m_running As Boolean
        Private m_judges As Integer() = New Integer() {}
        Private m_totalJudge As Integer
        Private m_measureTime As Double
        Private m_measureCount As Integer
        Private m_image As String = ""
        Private ReadOnly m_log As New List(Of String)
        Public Const LOG_MAX As Integer = 100

        Public ReadOnly Property Running() As Boolean
            Get
                Return m_running
            End Get
        End Property

        Public ReadOnly Property MeasureCount() As Integer
            Get
                Return m_measureCount
            End Get
        End Property

        Public ReadOnly Property MeasureTime() As Double
            Get
                Return m_measureTime
            End Get
        End Property

        ''' <summary>The image of the last measurement: a file, or "" for the blank camera image.</summary>
        Public ReadOnly Property CurrentImage() As String
            Get
                Return m_image
            End Get
        End Property

        Public Sub Start()
            m_running = True
            FZ_PanDAForm.MeasureInit.RaiseAll()
        End Sub

        Public Sub StopMeasure()
            m_running = False
        End Sub

        ''' <summary>Runs the units of the current scene in order and raises MeasureDisp.</summary>
        Public Function Run(ByVal imageFile As String, ByVal wait As Integer) As Integer
            Dim watch As Stopwatch = Stopwatch.StartNew()
            Dim count As Integer = DataStore.UnitCount()
            Dim judges(count - 1) As Integer
            Dim total As Integer = If(count > 0, 1, 0)
            For unitNo As Integer = 0 To count - 1
                Dim text As String = Nothing
                judges(unitNo) = If(DataStore.TryGetUnitValue(unitNo, "Judge", text), Math.Sign(DataStore.ToInt(text)), 1)
                If judges(unitNo) < 0 Then total = -1
            Next
            SyncLock m_lock
                m_judges = judges
                m_totalJudge = total
                m_measureTime = watch.Elapsed.TotalMilliseconds
                m_measureCount += 1
                m_image = If(imageFile, "")
                m_log.Insert(0, m_image)
                If m_log.Count > LOG_MAX Then m_log.RemoveAt(LOG_MAX)
            End SyncLock
            FZ_PanDAForm.MeasureDisp.RaiseAll()
            DisplayWindows.RefreshAll()
            Return 0
        End Function

        ''' <summary>1 OK, -1 NG, 0 not measured.</summary>
        Public Function UnitJudge(ByVal unitNo As Integer) As Integer
            SyncLock m_lock
                If unitNo < 0 OrElse unitNo >= m_judges.Length Then Return 0
                Return m_judges(unitNo)
            End SyncLock
        End Function

        Public Function TotalJudge() As Integer
            Return m_totalJudge
        End Function

        Public Sub Clear()
            SyncLock m_lock
                m_judges = New Integer() {}
                m_totalJudge = 0
                m_measureTime = 0
            End SyncLock
            DisplayWindows.RefreshAll()
        End Sub

        Public Sub ClearLog()
            SyncLock m_lock
                m_log.Clear()
            End SyncLock
        End Sub

        Public Function LogCount() As Integer
            SyncLock m_lock
                Return m_log.Count
            End SyncLock
        End Function

        ''' <summary>The image of a logged measurement (0: the newest); Nothing where there is none.</summary>
        Public Function LoggedImage(ByVal index As Integer) As String
            SyncLock m_lock
                If index < 0 OrElse index >= m_log.Count Then Return Nothing
                Return m_log(index)
            End SyncLock
        End Function

        Public Function ImageSize() As Size
            Dim ini As IniFile = DataStore.SystemIni()
            Return New Size(Math.Max(1, DataStore.ToInt(ini.GetValue("SystemInfo", "ImageWidth", "640"))), Math.Max(1, DataStore.ToInt(ini.GetValue("SystemInfo", "ImageHeight", "480"))))
        End Function

        ''' <summary>Writes a logged image to a file: the measured file, or the blank camera image as a bitmap.</summary>
        Public Function SaveLoggedImage(ByVal index As Integer, ByVal file As String) As Integer
            Dim source As String = LoggedImage(index)
            If source Is Nothing Then Return -1
            Try
                If source <> "" AndAlso System.IO.File.Exists(source) Then
                    System.IO.File.Copy(source, file, True)
                Else
                    Using bmp As New Bitmap(ImageSize().Width, ImageSize().Height)
                        Using g As Graphics = Graphics.FromImage(bmp)
                            g.Clear(Color.Black)
                        End Using
                        bmp.Save(file, System.Drawing.Imaging.ImageFormat.Bmp)
                    End Using
                End If
            Catch ex As Exception
                Return -1
            End Try
            Return 0
        End Function

    End Module

    ''' <summary>The windows whose contents the controller draws: it paints into the controls it was handed.</summary>
    Public Module DisplayWindows

        Private Enum Kind
            Judge
            Time
            Text
            Image
        End Enum

        Private Class Target
            Public Kind As Kind
            Public Origin As Point
            Public FontSize As Single = 12
            Public WindowNo As Integer
            Public ReadOnly Redraw As New SinglePost
        End Class

        Private ReadOnly m_targets As New Dictionary(Of Control, Target)

        Private Function Register(ByVal handle As IntPtr, ByVal kind As Kind) As Target
            Dim ctl As Control = Control.FromHandle(handle)
            If ctl Is Nothing Then Return New Target
            Dim t As Target = Nothing
            SyncLock m_targets
                If Not m_targets.TryGetValue(ctl, t) Then
                    t = New Target
                    m_targets(ctl) = t
                    AddHandler ctl.Paint, AddressOf PaintTarget
                    AddHandler ctl.Disposed, AddressOf Unregister
                End If
            End SyncLock
            t.Kind = kind
            Return t
        End Function

        Private Sub Unregister(ByVal sender As Object, ByVal e As EventArgs)
            SyncLock m_targets
                m_targets.Remove(CType(sender, Control))
            End SyncLock
        End Sub

        Public Sub SetJudgeWindow(ByVal handle As IntPtr, ByVal origin As Point, ByVal fontSize As Single)
            Dim t As Target = Register(handle, Kind.Judge)
            t.Origin = origin
            t.FontSize = Math.Max(1, fontSize)
        End Sub

        Public Sub SetTimeWindow(ByVal handle As IntPtr, ByVal origin As Point, ByVal fontSize As Single)
            Dim t As Target = Register(handle, Kind.Time)
            t.Origin = origin
            t.FontSize = Math.Max(1, fontSize)
        End Sub

        Public Sub SetTextWindow(ByVal handle As IntPtr)
            Register(handle, Kind.Text)
        End Sub

        ''' <summary>Takes the pane's control and puts it where the pane is stored ([ImageWindow] Window&lt;n&gt;), as the controller places the window it is handed.</summary>
        Public Sub SetImageWindow(ByVal windowNo As Integer, ByVal handle As IntPtr)
            Register(handle, Kind.Image).WindowNo = windowNo
            Dim x, y, w, h, unitNo, subNo, orgX, orgY, upd, vis As Integer
            Dim mag As Double
            Dim ctl As Control = Control.FromHandle(handle)
            If ctl IsNot Nothing AndAlso FZ_PanDAForm.FZ_PanDAForm.GetImageWindow(windowNo, x, y, w, h, unitNo, subNo, mag, orgX, orgY, upd, vis) = 0 AndAlso w > 0 AndAlso h > 0 Then ctl.Bounds = New Rectangle(x, y, w, h)
        End Sub

        Public Sub RefreshAll()
            RefreshWhere(Function(t) True)
        End Sub

        Public Sub RefreshImage(ByVal windowNo As Integer)
            RefreshWhere(Function(t) t.Kind = Kind.Image AndAlso t.WindowNo = windowNo)
        End Sub

        ''' <summary>Draws the matching windows at once, as the controller does (no repaint is queued).</summary>
        Private Sub RefreshWhere(ByVal match As Func(Of Target, Boolean))
            Dim controls As New List(Of KeyValuePair(Of Control, Target))
            SyncLock m_targets
                For Each kv As KeyValuePair(Of Control, Target) In m_targets
                    If match(kv.Value) Then controls.Add(kv)
                Next
            End SyncLock
            For Each kv As KeyValuePair(Of Control, Target) In controls
                Dim ctl As Control = kv.Key
                If ctl.IsDisposed OrElse Not ctl.IsHandleCreated Then Continue For
                If ctl.InvokeRequired Then
                    kv.Value.Redraw.Post(ctl, Sub() Draw(ctl))
                Else
                    Draw(ctl)
                End If
            Next
        End Sub

        Private Sub Draw(ByVal ctl As Control)
            If ctl.IsDisposed OrElse Not ctl.Visible Then Return
            Using g As Graphics = ctl.CreateGraphics()
                Using back As New SolidBrush(ctl.BackColor)
                    g.FillRectangle(back, ctl.ClientRectangle)
                End Using
                Draw(ctl, g)
            End Using
        End Sub

        Private Sub PaintTarget(ByVal sender As Object, ByVal e As PaintEventArgs)
            Draw(CType(sender, Control), e.Graphics)
        End Sub

        Private Sub Draw(ByVal ctl As Control, ByVal g As Graphics)
            Dim t As Target = Nothing
            SyncLock m_targets
                If Not m_targets.TryGetValue(ctl, t) Then Return
            End SyncLock
            Dim e As New PaintEventArgs(g, ctl.ClientRectangle)
            Select Case t.Kind
                Case Kind.Judge
                    Dim judge As Integer = Measurement.TotalJudge()
                    If judge = 0 Then Return
                    Using f As New Font(FontFamily.GenericSansSerif, t.FontSize, FontStyle.Bold, GraphicsUnit.Pixel)
                        e.Graphics.DrawString(If(judge > 0, "OK", "NG"), f, If(judge > 0, Brushes.Lime, Brushes.Red), t.Origin)
                    End Using
                Case Kind.Time
                    Using f As New Font(FontFamily.GenericSansSerif, t.FontSize)
                        Dim text As String = String.Format("{0:0.0}ms", Measurement.MeasureTime)
                        e.Graphics.DrawString(text, f, New SolidBrush(ctl.ForeColor), t.Origin)
                    End Using
                Case Kind.Text
                    Dim unitNo As Integer, active As Integer
                    FZ_PanDAForm.FZ_PanDAForm.GetTextWindow(unitNo, active)
                    If Not DataStore.UnitExists(unitNo) Then Return
                    Dim judge As Integer = Measurement.UnitJudge(unitNo)
                    Dim text As String = String.Format("{0}.{1}{2}JG: {3}", unitNo, DataStore.GetUnitValue(unitNo, DataStore.KEY_UNIT_TITLE), vbCrLf, If(judge > 0, "OK", If(judge < 0, "NG", "-")))
                    e.Graphics.DrawString(text, ctl.Font, New SolidBrush(ctl.ForeColor), 2, 2)
                Case Kind.Image
                    PaintImage(t.WindowNo, e.Graphics, ctl.ClientRectangle)
            End Select
        End Sub

        Private Sub PaintImage(ByVal windowNo As Integer, ByVal g As Graphics, ByVal area As Rectangle)
            Dim x, y, w, h, unitNo, subNo, orgX, orgY, upd, vis As Integer
            Dim mag As Double
            FZ_PanDAForm.FZ_PanDAForm.GetImageWindow(windowNo, x, y, w, h, unitNo, subNo, mag, orgX, orgY, upd, vis)
            FZ_PanDAForm.FZ_PanDAForm.GetImageWindowMagnification(windowNo, mag)
            g.Clear(Color.Black)
            Dim size As Size = Measurement.ImageSize()
            Dim rect As New Rectangle(-orgX, -orgY, CInt(size.Width * mag), CInt(size.Height * mag))
            Dim file As String = Measurement.CurrentImage
            Dim drawn As Boolean = False
            If file <> "" AndAlso System.IO.File.Exists(file) Then
                Try
                    Using img As Image = Image.FromFile(file)
                        g.DrawImage(img, rect)
                        drawn = True
                    End Using
                Catch ex As Exception
                End Try
            End If
            If Not drawn Then g.FillRectangle(Brushes.DimGray, rect)
            Dim title As String = If(DataStore.UnitExists(unitNo), unitNo.ToString() & "." & DataStore.GetUnitValue(unitNo, DataStore.KEY_UNIT_TITLE), "")
            g.DrawString(title, SystemFonts.DefaultFont, Brushes.White, 2, 2)
        End Sub

    End Module

    ''' <summary>
    ''' A post from another thread to a window's thread, of which at most one waits at a time: a
    ''' measuring thread doesn't flood the window's queue (the one that runs shows the latest state).
    ''' </summary>
    Public NotInheritable Class SinglePost
        Private m_pending As Integer

        Public Sub Post(ByVal ctl As Control, ByVal action As MethodInvoker)
            If Threading.Interlocked.Exchange(m_pending, 1) <> 0 Then Return
            ctl.BeginInvoke(New MethodInvoker(Sub()
                                                  m_pending = 0
                                                  action()
                                              End Sub))
        End Sub
    End Class

End Namespace

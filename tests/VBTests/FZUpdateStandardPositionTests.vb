Imports System.Drawing

''' <summary>010 the reference position tool as its Main runs it, on the units its text table's procGroup names (ShapeSearch3 unit 50, SensitiveSearch unit 57, ...).</summary>
Public Class FZUpdateStandardPositionTests

    ''' <summary>
    ''' Main blocks until the form closes, so user must close it, for example with OK or Cancel.
    ''' Asserting Shown catches a Main that returned without ever showing the form.
    ''' </summary>
    Private Shared Sub Run(ByVal user As Action(Of FZ_UpdateStandardPosition.FZ_UpdateStandardPosition))
        Using waiter = SettingUIRun.OnDialog(Of FZ_UpdateStandardPosition.FZ_UpdateStandardPosition)(user)
            FZ_UpdateStandardPosition.FZ_UpdateStandardPosition.Main()
            Assert.True(waiter.Shown)
        End Using
    End Sub

    ''' <summary>The sample units (as shipped, holding the data the tool writes) with positions and a registration of their own.</summary>
    Private Shared Sub UseUnitsWithReferences()
        ' Both units get X 10, Y 20 and regist 5. These are saved to the files so that Main loads
        ' them.
        UseSampleData()
        For Each unit As Integer In {50, 57}
            FZ_FormBase.FZ_FormBase.SetUnitData(unit, "referencePosX", 10.0)
            FZ_FormBase.FZ_FormBase.SetUnitData(unit, "referencePosY", 20.0)
            FZ_FormBase.FZ_FormBase.SetUnitData(unit, "regist", 5.0)
        Next
        FZPlatform.DataStore.Save()
    End Sub

    Private Shared Sub SelectRow(ByVal f As Form, ByVal row As Integer)
        Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstStdPos")
        ' The selection is cleared first so that only the requested row ends up selected. Setting
        ' Focused as well makes it the focused item too.
        list.SelectedItems.Clear()
        list.Items(row).Focused = True
        list.Items(row).Selected = True
    End Sub

    ''' <summary>Clicks the X field of the position at the corners and the middle of what is shown of it, each reaching the field (the control on top there), and types text and Enter.</summary>
    Private Shared Sub TypeX(ByVal f As Form, ByVal text As String)
        Dim box As Control = SettingUIRun.Find(Of Control)(f, "boxX")
        Dim field As TextBox = SettingUIRun.Find(Of TextBox)(box, "textValue")
        ' Intersecting with the box's client area keeps only the part of the field the box
        ' actually shows.
        Dim shown As Rectangle = Rectangle.Intersect(field.Bounds, box.ClientRectangle)
        ' The corner points are inset by 1 and 2 pixels because Right and Bottom lie just outside
        ' the rectangle.
        For Each p As Point In {New Point(shown.Left + 1, shown.Top + 1), New Point(shown.Right - 2, shown.Top + 1), New Point(shown.Left + 1, shown.Bottom - 2), New Point(shown.Right - 2, shown.Bottom - 2), New Point(shown.Left + shown.Width \ 2, shown.Top + shown.Height \ 2)}
            Dim hit As Control = Nothing
            Dim child As Control = f
            ' The walk goes down from the form. At each level the point is converted to that
            ' control's client coordinates and the visible child under it is found. When no child
            ' contains the point, hit is the control on top there.
            Do While child IsNot Nothing
                hit = child
                child = hit.GetChildAtPoint(hit.PointToClient(box.PointToScreen(p)), GetChildAtPointSkip.Invisible)
            Loop
            Assert.Same(field, hit)
        Next
        SettingUIRun.TypeEnter(field, text)
    End Sub

    <Fact>
    Public Sub AnEditedPositionIsKeptByOkAndPutBackByCancel()
        UseUnitsWithReferences()
        ' Cancel runs first, so the OK run starts again from the stored X of 10.
        For Each button As String In {"btnCancel", "btnOK"}
            Run(Sub(f)
                    Dim list As ListView = SettingUIRun.Find(Of ListView)(f, "lstStdPos")
                    ' Row 1 is unit 50.
                    Assert.Equal({"36", "50", "52", "57"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
                    SelectRow(f, 1)
                    TypeX(f, "12.5")
                    ' Both the list and the data store already show 12.5 while the window is open.
                    ' Only the value read after closing tells OK apart from Cancel.
                    Assert.Equal("12.5000", list.Items(1).SubItems(2).Text)
                    Assert.Equal(12.5, FZPlatform.DataStore.ToDouble(FZPlatform.DataStore.GetUnitValue(50, "referencePosX")))
                    FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, button))
                End Sub)
            Assert.Equal(If(button = "btnOK", 12.5, 10.0), FZPlatform.DataStore.ToDouble(FileValue(50, "referencePosX")))
        Next
    End Sub

    <Fact>
    Public Sub OkWithoutAnEditLeavesTheStoredPositionAsItWas()
        UseUnitsWithReferences()
        ' Shown with four decimals, 10.03125 loses its last digit. OK without an edit must leave
        ' the full stored value in place.
        FZ_FormBase.FZ_FormBase.SetUnitData(36, "referencePosX", 10.03125)
        FZPlatform.DataStore.Save()
        Run(Sub(f) FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK")))
        Assert.Equal(10.03125, FZPlatform.DataStore.ToDouble(FileValue(36, "referencePosX")))
    End Sub

    <Fact>
    Public Sub MeasuringTheReferenceRegistersOnlyTheCheckedUnits()
        UseUnitsWithReferences()
        Run(Sub(f)
                ' After the rotation check, only row 1 (unit 50) is checked. Calculating sets unit
                ' 50's regist to 0, while the unchecked unit 57 keeps its 5.
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnCheckRotation"))
                SettingUIRun.Find(Of ListView)(f, "lstStdPos").Items(1).Checked = True
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnStdPosCalc"))
                FZPanDATests.Click(SettingUIRun.Find(Of Control)(f, "btnOK"))
            End Sub)
        Assert.Equal("0", FZPlatform.DataStore.GetUnitValue(50, "regist"))
        Assert.Equal("5", FZPlatform.DataStore.GetUnitValue(57, "regist"))
    End Sub

End Class

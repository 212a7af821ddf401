' Assigns the lower and upper data identifiers on each movement-limit control of the form, chosen
' by the unit settings. When referenceSetting is 1, every pair is first emptied; otherwise every
' pair gets its fixed key name. A second pass, driven by machineType, moveAxis and thetaType, then
' restores the key names on just one axis control for machine types 5, 6 and 7.
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' The order matters: the bulk assignment runs first and the machine-type blocks run after it,
    ''' so they can override it. With any referenceSetting other than 1, those later blocks write
    ''' values that are already set and so change nothing.
    ''' </summary>
    Private Sub changeDataIdent()
        ' Every control is emptied here, so only the controls restored further down end up with
        ' identifiers in this mode.
        If Me.UnitDataN("referenceSetting") = 1 Then
            Me.lmtXYMoveX.DataIdentLow = ""
            Me.lmtXYMoveX.DataIdentUpp = ""

            Me.lmtXYMoveY.DataIdentLow = ""
            Me.lmtXYMoveY.DataIdentUpp = ""

            Me.lmtXYLMoveX.DataIdentLow = ""
            Me.lmtXYLMoveX.DataIdentUpp = ""

            Me.lmtXYLMoveY.DataIdentLow = ""
            Me.lmtXYLMoveY.DataIdentUpp = ""

            Me.lmtXYLMoveL.DataIdentLow = ""
            Me.lmtXYLMoveL.DataIdentUpp = ""

            Me.lmtXYTMoveX.DataIdentLow = ""
            Me.lmtXYTMoveX.DataIdentUpp = ""

            Me.lmtXYTMoveY.DataIdentLow = ""
            Me.lmtXYTMoveY.DataIdentUpp = ""

            Me.lmtXYTMoveT.DataIdentLow = ""
            Me.lmtXYTMoveT.DataIdentUpp = ""

            Me.lmtUVWMoveU.DataIdentLow = ""
            Me.lmtUVWMoveU.DataIdentUpp = ""

            Me.lmtUVWMoveV.DataIdentLow = ""
            Me.lmtUVWMoveV.DataIdentUpp = ""

            Me.lmtUVWMoveW.DataIdentLow = ""
            Me.lmtUVWMoveW.DataIdentUpp = ""

            Me.lmtUVWRMoveU.DataIdentLow = ""
            Me.lmtUVWRMoveU.DataIdentUpp = ""

            Me.lmtUVWRMoveV.DataIdentLow = ""
            Me.lmtUVWRMoveV.DataIdentUpp = ""

            Me.lmtUVWRMoveW.DataIdentLow = ""
            Me.lmtUVWRMoveW.DataIdentUpp = ""

            Me.lmtUVWRMoveR.DataIdentLow = ""
            Me.lmtUVWRMoveR.DataIdentUpp = ""
        Else
            ' Controls for the same axis on different mechanisms share one pair, for example
            ' lmtXYMoveX, lmtXYLMoveX and lmtXYTMoveX all use lowerMoveX and upperMoveX.
            Me.lmtXYMoveX.DataIdentLow = "lowerMoveX"
            Me.lmtXYMoveX.DataIdentUpp = "upperMoveX"

            Me.lmtXYMoveY.DataIdentLow = "lowerMoveY"
            Me.lmtXYMoveY.DataIdentUpp = "upperMoveY"

            Me.lmtXYLMoveX.DataIdentLow = "lowerMoveX"
            Me.lmtXYLMoveX.DataIdentUpp = "upperMoveX"

            Me.lmtXYLMoveY.DataIdentLow = "lowerMoveY"
            Me.lmtXYLMoveY.DataIdentUpp = "upperMoveY"

            ' The L limit of the XYL group uses the LinearTheta pair, while the T limit of the XYT
            ' group uses the Theta pair.
            Me.lmtXYLMoveL.DataIdentLow = "lowerMoveLinearTheta"
            Me.lmtXYLMoveL.DataIdentUpp = "upperMoveLinearTheta"

            Me.lmtXYTMoveX.DataIdentLow = "lowerMoveX"
            Me.lmtXYTMoveX.DataIdentUpp = "upperMoveX"

            Me.lmtXYTMoveY.DataIdentLow = "lowerMoveY"
            Me.lmtXYTMoveY.DataIdentUpp = "upperMoveY"

            Me.lmtXYTMoveT.DataIdentLow = "lowerMoveTheta"
            Me.lmtXYTMoveT.DataIdentUpp = "upperMoveTheta"

            Me.lmtUVWMoveU.DataIdentLow = "lowerMoveU"
            Me.lmtUVWMoveU.DataIdentUpp = "upperMoveU"

            Me.lmtUVWMoveV.DataIdentLow = "lowerMoveV"
            Me.lmtUVWMoveV.DataIdentUpp = "upperMoveV"

            Me.lmtUVWMoveW.DataIdentLow = "lowerMoveW"
            Me.lmtUVWMoveW.DataIdentUpp = "upperMoveW"

            Me.lmtUVWRMoveU.DataIdentLow = "lowerMoveU"
            Me.lmtUVWRMoveU.DataIdentUpp = "upperMoveU"

            Me.lmtUVWRMoveV.DataIdentLow = "lowerMoveV"
            Me.lmtUVWRMoveV.DataIdentUpp = "upperMoveV"

            Me.lmtUVWRMoveW.DataIdentLow = "lowerMoveW"
            Me.lmtUVWRMoveW.DataIdentUpp = "upperMoveW"

            Me.lmtUVWRMoveR.DataIdentLow = "lowerMoveR"
            Me.lmtUVWRMoveR.DataIdentUpp = "upperMoveR"
        End If

        ' CInt converts each setting, so a value that cannot be converted raises an exception
        ' before any restoring is done.
        Dim mType, moveAxis, u_thetaType As Integer
        mType = CInt(Me.UnitDataN("machineType"))         ' 機構種類
        moveAxis = CInt(Me.UnitDataN("moveAxis"))         ' 移動軸
        u_thetaType = CInt(Me.UnitDataN("thetaType"))     ' 0:theta、1:linear

        ' Worked example: with referenceSetting 1, machineType 5, moveAxis 0 and thetaType 0, only
        ' lmtXYTMoveY gets its identifiers back, and every other control stays empty. With
        ' thetaType 1, lmtXYLMoveY is restored instead. Any nonzero thetaType takes the linear
        ' branch.
        If (mType = 5 Or mType = 6) And moveAxis = 0 Then           ' XYT,LMove,Y軸 
            If u_thetaType = 0 Then         ' theta
                Me.lmtXYTMoveY.DataIdentLow = "lowerMoveY"
                Me.lmtXYTMoveY.DataIdentUpp = "upperMoveY"
            Else                            ' linear
                Me.lmtXYLMoveY.DataIdentLow = "lowerMoveY"
                Me.lmtXYLMoveY.DataIdentUpp = "upperMoveY"
            End If
        End If

        ' This is the same rule with moveAxis 1, and it restores the X limit of either the theta
        ' group or the linear group.
        If (mType = 5 Or mType = 6) And moveAxis = 1 Then           ' XYT,LMove,X軸
            If u_thetaType = 0 Then         ' theta
                Me.lmtXYTMoveX.DataIdentLow = "lowerMoveX"
                Me.lmtXYTMoveX.DataIdentUpp = "upperMoveX"
            Else                            ' linear
                Me.lmtXYLMoveX.DataIdentLow = "lowerMoveX"
                Me.lmtXYLMoveX.DataIdentUpp = "upperMoveX"
            End If
        End If


        ' Machine type 7 has no theta or linear split, so only the plain XY controls are restored.
        ' Any other machine type, or any moveAxis other than 0 or 1, restores nothing.
        If (mType = 7 And moveAxis = 0) Then           ' XY,Y軸
            Me.lmtXYMoveY.DataIdentLow = "lowerMoveY"
            Me.lmtXYMoveY.DataIdentUpp = "upperMoveY"
        End If
        If (mType = 7 And moveAxis = 1) Then           ' XY,X軸
            Me.lmtXYMoveX.DataIdentLow = "lowerMoveX"
            Me.lmtXYMoveX.DataIdentUpp = "upperMoveX"
        End If
    End Sub

End Class

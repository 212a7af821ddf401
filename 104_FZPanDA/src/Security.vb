' Decides whether a protected layout or function may be used, asking for a password when needed.
' CheckAccessLayout and CheckAccessFunction show the login dialog only when CheckAccessControl
' returns 0, and wrap it in LockMeasureStop(-1) and UnlockMeasureStop. PowerCheckLayoutChange
' compares the Layout_power levels of two layouts. When the level rises, it prompts on an
' on-screen keyboard against passwords read from the PanDA system data. UseLegacySetting checks
' whether any of those passwords or power levels is set.
Option Explicit On 


Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl.SharedClass
Imports FZ_PanDAForm.FZ_PanDAForm

Public Class Security
    ''' <summary>
    ''' Returns True when no login is needed or the dialog ends with anything other than Cancel.
    ''' measureStopFlg decides whether the measure-stop lock wraps the dialog, and the unlock runs
    ''' whatever the login result.
    ''' </summary>
    Public Shared Function CheckAccessLayout(ByVal layoutName As String, ByVal measureStopFlg As Boolean) As Boolean
        If CheckAccessControl(layoutName) = 0 Then
            If measureStopFlg Then
                LockMeasureStop(-1)
            End If
            Dim LoginResult As DialogResult = FZ_CustomControl.LoginDialog.Show(layoutName)
            If measureStopFlg Then
                UnlockMeasureStop()
            End If
            If LoginResult = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same flow as CheckAccessLayout, except that the lock is always taken.
    ''' </summary>
    Public Shared Function CheckAccessFunction(ByVal functionName As String) As Boolean
        If CheckAccessControl(functionName) = 0 Then
            LockMeasureStop(-1)
            Dim LoginResult As DialogResult = FZ_CustomControl.LoginDialog.Show(functionName)
            UnlockMeasureStop()
            If LoginResult = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True as soon as any of the three passwords is non-empty or any of layouts 0 to 7 has
    ''' a nonzero power. A missing or non-numeric power counts as 0.
    ''' </summary>
    Public Shared Function UseLegacySetting() As Boolean
        Dim value As String
        Dim levelNo As Integer

        'オペレータ操作パスワード
        value = ""
        GetSystemData("PanDA", "passwordOperator", value)
        If value <> "" Then
            Return True
        End If

        'スーパーバイザ操作パスワード
        value = ""
        GetSystemData("PanDA", "passwordSupervisor", value)
        If value <> "" Then
            Return True
        End If

        'アドミニストレータ操作パスワード
        value = ""
        GetSystemData("PanDA", "passwordAdministrator", value)
        If value <> "" Then
            Return True
        End If

        'レイアウトプロパティのパワー
        For i As Integer = 0 To 7
            Dim setting As LayoutSetting
            value = ""
            setting = New LayoutSetting(i)
            setting.GetLayoutData("Layout_power", value)
            levelNo = 0
            Try
                levelNo = Integer.Parse(value)
            Catch
            End Try
            If levelNo <> 0 Then
                Return True
            End If
        Next

        Return False
    End Function

End Class

Public Module PowerCheck
    ''' <summary>
    ''' Returns True when the switch needs no password or a matching one was typed. Returns False
    ''' when the keyboard was closed without a match.
    ''' </summary>
    Friend Function PowerCheckLayoutChange(ByVal srcLayoutNo As Integer, ByVal desLayoutNo As Integer) As Boolean
        Dim comNo As Integer
        Dim desLevel As Integer
        Dim OK As Boolean
        Dim password(3) As String

        comNo = 0
        OK = True

        'srcLayoutNoのパワー
        Dim srcLevel As Integer
        Dim setting As LayoutSetting
        Dim fileName As String = ""
        ' Layout numbers outside 0 to 127 are not read and count as level 0.
        If srcLayoutNo >= 0 And srcLayoutNo < 128 Then
            setting = New LayoutSetting(srcLayoutNo)
            srcLevel = setting.GetLayoutDataInt("Layout_power", 0)
        Else
            srcLevel = 0
        End If
        'desLayoutNoのパワー
        If desLayoutNo >= 0 And desLayoutNo < 128 Then
            setting = New LayoutSetting(desLayoutNo)
            desLevel = setting.GetLayoutDataInt("Layout_power", 0)
        Else
            desLevel = 0
        End If
        ' An equal or lower target level passes with OK still True. Passwords of the target level
        ' and of every level above it are accepted, so moving from level 1 to level 2 takes the
        ' supervisor or administrator password.
        If srcLevel < desLevel Then
            OK = False
            'パスワード入力
            If desLevel = 1 Then
                'オペレータパスワード
                GetSystemData("PanDA", "passwordOperator", password(0))
                GetSystemData("PanDA", "passwordSupervisor", password(1))
                'アドミニストレータパスワード
                GetSystemData("PanDA", "passwordAdministrator", password(2))
                comNo = 3
            ElseIf desLevel = 2 Then
                GetSystemData("PanDA", "passwordSupervisor", password(0))
                GetSystemData("PanDA", "passwordAdministrator", password(1))
                comNo = 2
            ElseIf desLevel = 3 Then
                GetSystemData("PanDA", "passwordAdministrator", password(0))
                comNo = 1
            End If

            ' Text resources are opened here for the prompt captions and closed before the lock is
            ' released.
            Using pan As FZ_PanDAForm.FZ_PanDAForm = New FZ_PanDAForm.FZ_PanDAForm
                Using kbd As FZ_CustomControl.Keyboard = New FZ_CustomControl.Keyboard

                    pan.OpenTextData("FZ-PanDA")

                    kbd.Text = pan.GetText("PasswordTitle")
                    kbd.PasswordChar = "*"
                    kbd.MaxLength = 16
                    kbd.MultiLine = False

                    'テンキーの連続測定停止
                    LockMeasureStop(-1)
                    ' Any dialog result other than OK leaves the loop with OK still False. The
                    ' measure-stop lock spans the whole exchange.
                    While kbd.ShowDialog = Windows.Forms.DialogResult.OK
                        For i As Integer = 0 To comNo
                            If String.Compare(kbd.TextString, password(i)) = 0 Then
                                OK = True
                                Exit For
                            End If
                        Next
                        If OK Then
                            Exit While
                        End If
                        FZ_SharedClass.ShowMsg(pan.GetText("PasswordInput"), pan.GetText("PasswordNG"), ConfirmForm.BUTTON_TYPE.OK, False)
                        ' Clears the wrong entry so the next prompt starts empty.
                        kbd.TextString = ""
                    End While

                    pan.CloseTextData()
                    UnlockMeasureStop()
                End Using
            End Using
        End If

        Return OK
    End Function
End Module

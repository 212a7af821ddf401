' Stand-in for the controller's platform: a program that the operator program starts and waits for
' (the setup of a unit, a tool) gets the mouse. The button or menu item clicked to start it holds the
' mouse capture until its click ends, which is after the wait; on X that grabs the pointer from the
' started program.
Imports System.Windows.Forms

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        ''' <summary>Lets go of the mouse capture that a control of this program's open windows holds.</summary>
        Private Shared Sub ReleaseMouseCapture()
            For Each f As Form In Application.OpenForms
                ReleaseMouseCapture(f)
            Next
        End Sub

        Private Shared Sub ReleaseMouseCapture(ByVal ctl As Control)
            If ctl.Capture Then ctl.Capture = False
            For Each child As Control In ctl.Controls
                ReleaseMouseCapture(child)
            Next
            ' The dropdown of a menu (its item started the program) is a window of its own, not a child control.
            If TypeOf ctl Is ToolStrip Then
                For Each item As ToolStripItem In CType(ctl, ToolStrip).Items
                    If TypeOf item Is ToolStripDropDownItem AndAlso CType(item, ToolStripDropDownItem).HasDropDownItems Then ReleaseMouseCapture(CType(item, ToolStripDropDownItem).DropDown)
                Next
            End If
        End Sub

    End Class

End Namespace

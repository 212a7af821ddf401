' Main form that keeps one Setting.ini accessor for its lifetime.
Imports FZ_FormBaseXP
Public Class frmMain
    Inherits FZ_FormBaseXP.FZ_BaseFormXP
    Private _Ini_ As New clsCNGPReg
End Class

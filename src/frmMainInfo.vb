Partial Public Class frmMainInfo
    '定义所引用的窗体为frm1为全局变量
    Private frm1 As frmMain

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Key and load handlers are attached here, once the designer has created the controls.
        AddHandler Me.KeyDown, AddressOf frmMainInfo_KeyDown
        AddHandler Me.Load, AddressOf frmMainInfo_Load
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class

Public Class frmSearch
    Dim m_nMaxTableOrder As Short
    Dim frm1 As frmMain

    Public Sub New()
        InitializeComponent()
        ' Wired only here, so frmDown_Load runs once per Load.
        AddHandler Me.Load, AddressOf frmDown_Load
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class

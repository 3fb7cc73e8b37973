Public Class frmDetailInfo
    Dim frm1 As frmMain

    Public Sub New()
        InitializeComponent()
        AddHandler Me.KeyDown, AddressOf frmDetailInfo_KeyDown
        AddHandler Me.Load, AddressOf frmDetailInfo_Load
    End Sub

    ''' <summary>
    ''' Either field losing focus recalculates the line money, so it reflects whichever of amount or
    ''' price was edited last.
    ''' </summary>
    Private Sub txtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.LostFocus
        GetProduct_Money()
    End Sub

    Private Sub txtProductPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProductPrice.LostFocus
        GetProduct_Money()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class

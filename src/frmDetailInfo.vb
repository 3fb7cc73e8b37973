''' <summary>
''' Edits one detail line, the current row of the owner's dvDetail grid. On load it copies name,
''' amount, price and money from that bound row. Money is recomputed from amount times price
''' whenever either numeric box loses focus. On save it writes amount, price and money back to
''' T_Factory_Detail by the row's ID, then has the owner reload. The form must be shown with a
''' frmMain owner, because Load reads Owner and the save reuses that owner's current detail row.
''' </summary>
Public Class frmDetailInfo
    Dim frm1 As frmMain

    Private Sub frmDetailInfo_Load(sender As Object, e As EventArgs)
        frm1 = Me.Owner
        With frm1.dvDetail.CurrentRow.DataBoundItem
            txtProduct_Name.Text = !名称
            txtAmount.Text = !数量
            txtProductPrice.Text = !单价
            txtProduct_Money.Text = !金额
        End With
    End Sub

    Private Sub frmDetailInfo_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then ProcessTabKey(True)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub GetProduct_Money()
        ' Money changes only when both texts are numeric, formatted to two decimals; e.g. 3 and
        ' 2.5 give "7.50". Otherwise the old money text stays.
        If IsNumeric(txtAmount.Text) And IsNumeric(txtProductPrice.Text) Then txtProduct_Money.Text = Format(CDec(txtAmount.Text) * CDec(txtProductPrice.Text), "0.00")
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If Not IsNumeric(txtAmount.Text) Or Not IsNumeric(txtProductPrice.Text) Then MsgBox("数量和单价必须是数字！") : Exit Sub
        ' Recomputed before writing so the stored money matches amount and price even if neither
        ' box has lost focus since the last edit; the check above keeps the CDec calls from
        ' failing.
        GetProduct_Money()
        funExecute("update T_Factory_Detail set Amount = ?, Product_Price = ?, Product_Money = ? where ID = ?", CDec(txtAmount.Text), CDec(txtProductPrice.Text), CDec(txtProduct_Money.Text), frm1.dvDetail.CurrentRow.DataBoundItem!ID)
        ' Reloading the owner refreshes header totals and, through its CurrentChanged call, the
        ' detail grid.
        frm1.funLoadMain()
        Close()
    End Sub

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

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

    Private Sub frmMainInfo_Load(sender As Object, e As EventArgs)
        ' The owner must be the frmMain that opened this form; its current binding-source row
        ' supplies the four values shown here.
        frm1 = Me.Owner
        With frm1.T_SYS_POS_DBBindingSource.Current
            txtOrder_No.Text = !单号
            txtFactory_Date.Value = !出库日期
            txtRequest_Date.Value = !申请日期
            txtZK.Text = !折扣
        End With
    End Sub

    Private Sub frmMainInfo_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter moves focus to the next control, as Tab would.
        If e.KeyCode = Keys.Enter Then ProcessTabKey(True)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If Not IsNumeric(txtZK.Text) Then MsgBox("折扣必须是数字！") : Exit Sub
        ' The IsNumeric check above lets the discount text convert to Decimal; the row ID comes
        ' from the same current record that filled the form.
        Dim nID As Integer = frm1.T_SYS_POS_DBBindingSource.Current!ID, nZK As Decimal = txtZK.Text
        ' The parameters bind by position to the question marks, and .Date drops the time part
        ' from both dates.
        funExecute("update T_Factory set Order_No = ?, Factory_Date = ?, Request_Date = ?, ZK = ? where ID = ?", txtOrder_No.Text, txtFactory_Date.Value.Date, txtRequest_Date.Value.Date, nZK, nID)
        '整单打折
        If chkZD.Checked Then funExecute("update T_Factory_Detail set Product_Price = Product_Price * ?, Product_Money = Amount * round(Product_Price * ?, 2) where Factory_ID = ?", nZK, nZK, nID)
        ' The main form reloads after both updates. With the whole-order box ticked, a detail line
        ' with price 10, amount 3 and discount 0.85 comes back as price 8.5 and money 25.5.
        frm1.funLoadMain()
        Close()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class

''' <summary>
''' Lists factory orders (T_Factory) in dvMain, each with a total summed from its detail lines, and
''' shows the current order's lines in dvDetail. The header query's filter and parameters live in
''' m_strSql and m_oParam: Load sets an unaudited-only default, and frmSearch rewrites both before
''' calling funLoadMain. Moving to another header row reloads the details. Toolbar buttons audit or
''' cancel checked orders, move the selection, search, reload or close. Double clicks open edit
''' dialogs, which funAudited blocks for audited orders.
''' </summary>
Public Class frmMain
    Public g_nFactory_Type As Short
    Public g_nFactoryIO_Flag As Short
    Public g_strDeptOrProvider As String
    Public m_bLoad_Flag As Boolean
    Public m_strSql As String
    Public m_oParam() As Object = {}
    Public gNodeID As String
    Public g_strRequest_Type As String
    Public g_nUpdate_Flag As Short
    ''' <summary>
    ''' The single As String types all three department fields.
    ''' </summary>
    Public g_strDept_ID, g_strDept_Name, g_strDept_Code As String
    Public g_strPrice_Type_ID As String

    Dim m_strPurchasePrice_Write As String '进仓价权限编码
    Dim m_strMaterial_Out_Audit_Price As String '修改单价

    Public Sub New()
        InitializeComponent()
        ' Load is wired here, not by Handles; a second AddHandler would run frmMain_Load twice.
        AddHandler Me.Load, AddressOf frmMain_Load
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs)
        ' Default filter has no placeholders, matching the empty m_oParam.
        m_strSql = " where a.Audit_Flag = 0 order by a.ID"
        funLoadMain()
        m_bLoad_Flag = True
    End Sub

    '按当前条件重新加载，停在原行
    Public Sub funLoadMain()
        ' The index is saved so the reload lands on the same position; it is an index, not an ID,
        ' so if rows shift it points at a different order.
        Dim nPos As Integer = T_SYS_POS_DBBindingSource.Position
        ' 选择 is a constant false, so every reload clears the check boxes. 金额 is a correlated sum
        ' of detail money. m_strSql is appended as text, so it must start with a space, and its ?
        ' placeholders must line up with m_oParam in order.
        T_SYS_POS_DBBindingSource.DataSource = funGetTable("select false as 选择, a.ID, a.Order_No as 单号, b.Dept_Name as 部门, a.Factory_Date as 出库日期, " & _
            "a.Request_Date as 申请日期, a.ZK as 折扣, case a.Audit_Flag when 1 then '已审核' else '未审核' end as 状态, (select sum(Product_Money) " & _
            "from T_Factory_Detail where Factory_ID = a.ID) as 金额 from T_Factory a left join T_Dept b on a.Dept_ID = b.ID" & m_strSql, m_oParam)
        dvMain.DataSource = T_SYS_POS_DBBindingSource
        For Each c As DataGridViewColumn In dvMain.Columns
            ' Only the first column, the 选择 check box, stays editable.
            c.ReadOnly = c.Index > 0
        Next
        T_SYS_POS_DBBindingSource.Position = nPos
        ' Called directly because restoring the same position need not raise CurrentChanged, and
        ' the details must follow the reloaded header.
        T_SYS_POS_DBBindingSource_CurrentChanged(Nothing, Nothing)
    End Sub

    Private Sub T_SYS_POS_DBBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles T_SYS_POS_DBBindingSource.CurrentChanged
        Dim r As DataRowView = T_SYS_POS_DBBindingSource.Current
        ' With no current header, 0 is passed in place of a row ID.
        dvDetail.DataSource = funGetTable("select a.ID, a.Product_ID, b.Product_Code as 编码, b.Product_Name as 名称, b.Product_Unit as 单位, a.Amount as 数量, " & _
            "a.Product_Price as 单价, a.Product_Money as 金额 from T_Factory_Detail a left join T_Product b on a.Product_ID = b.ID where a.Factory_ID = ? order by a.ID", If(r Is Nothing, 0, r("ID")))
    End Sub

    Private Sub TBMain_ButtonClick(sender As Object, e As ToolBarButtonClickEventArgs) Handles TBMain.ButtonClick
        Select Case True
            Case e.Button Is tbAudit, e.Button Is tbCancel
                ' Commits a check box still in edit so its value is in the DataTable before the
                ' loop reads it.
                dvMain.EndEdit()
                Dim nCount As Integer
                For Each r As DataRow In T_SYS_POS_DBBindingSource.DataSource.Rows
                    ' tbAudit writes 1 and tbCancel writes 0; the summed results of funExecute
                    ' decide below whether anything was done.
                    If r("选择") Then nCount += funExecute("update T_Factory set Audit_Flag = ? where ID = ?", If(e.Button Is tbAudit, 1, 0), r("ID"))
                Next
                If nCount = 0 Then MsgBox("请先勾选单据！") Else funLoadMain()
            Case e.Button Is tbUp : T_SYS_POS_DBBindingSource.MovePrevious()
            Case e.Button Is tbDown : T_SYS_POS_DBBindingSource.MoveNext()
            Case e.Button Is tbSearch : Call New frmSearch().ShowDialog(Me)
            Case e.Button Is tbReflash : funLoadMain()
            Case e.Button Is tbExit : Me.Close()
        End Select
    End Sub

    Private Sub lnk_All_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_All.LinkClicked, lnk_AllNo.LinkClicked
        For Each r As DataRow In T_SYS_POS_DBBindingSource.DataSource.Rows
            ' One handler serves both links: lnk_All checks every row, lnk_AllNo unchecks them.
            r("选择") = sender Is lnk_All
        Next
    End Sub

    Private Function funAudited() As Boolean
        ' Compares the display text produced by the query's case expression, so the two strings
        ' must stay identical.
        funAudited = T_SYS_POS_DBBindingSource.Current("状态") = "已审核"
        If funAudited Then MsgBox("该单据已审核，不能修改！")
    End Function

    Private Sub dvMain_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dvMain.CellDoubleClick
        If e.RowIndex >= 0 AndAlso Not funAudited() Then Call New frmMainInfo().ShowDialog(Me)
    End Sub

    Private Sub funUpdateDetailInfo()
        ' frmDetailInfo reads this form as its Owner and edits dvDetail's current row.
        If dvDetail.CurrentRow IsNot Nothing AndAlso Not funAudited() Then Call New frmDetailInfo().ShowDialog(Me)
    End Sub

    Private Sub btnUpdatePrice_Click(sender As Object, e As EventArgs) Handles btnUpdatePrice.Click
        ' Needs only a selected detail row; unlike the edit dialogs there is no audit check.
        If dvDetail.CurrentRow Is Nothing Then MsgBox("请先选择明细！") Else Call New frmPriceRecord().ShowDialog(Me)
    End Sub

    Private Sub dvDetail_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dvDetail.CellDoubleClick
        funUpdateDetailInfo()
    End Sub
End Class

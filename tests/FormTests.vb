''' <summary>
''' xUnit tests that drive frmMain and its dialogs as a user would, then read the results back from
''' the grids. xUnit builds a new instance for each test, so the constructor re-runs the schema
''' script and shows a fresh form every time. Col flattens a grid column into one comma-joined
''' string, and Fire raises toolbar and link-label clicks, with Click wrapping it for toolbar
''' buttons.
''' </summary>
Public Class FormTests
    Private frm As New frmMain

    Public Sub New()
        ' The path climbs four levels from the build output folder to the repository's db folder,
        ' and the whole script goes as one command with no parameters.
        funExecute(IO.File.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "/../../../../db/schema.sql"))
        frm.Show()
    End Sub

    Private Function Col(dv As DataGridView, strName As String) As String
        Return String.Join(",", From r As DataGridViewRow In dv.Rows Select r.Cells(strName).Value)
    End Function

    Private Sub Fire(o As Control, e As EventArgs)
        ' ToolBar and LinkLabel have no public way to raise a click, so the protected
        ' OnButtonClick or OnLinkClicked is found and invoked instead.
        o.GetType().GetMethod(If(TypeOf o Is ToolBar, "OnButtonClick", "OnLinkClicked"), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, {e})
    End Sub

    Private Sub Click(tb As ToolBarButton)
        Fire(frm.TBMain, New ToolBarButtonClickEventArgs(tb))
    End Sub

    <Fact> Public Sub LoadListsUnauditedBillsAndFirstBillLines()
        Assert.Equal("CK001,CK002,CK003", Col(frm.dvMain, "单号"))
        Assert.Equal("钢板,螺栓", Col(frm.dvDetail, "名称"))
    End Sub

    <Fact> Public Sub AuditAndCancelChangeCheckedBillsOnly()
        ' Column 0 is the 选择 check box; ticking rows 0 and 2 (CK001 and CK003) and auditing leaves
        ' only CK002 unaudited.
        frm.dvMain.Rows(0).Cells(0).Value = True
        frm.dvMain.Rows(2).Cells(0).Value = True
        Click(frm.tbAudit)
        Assert.Equal("CK002", Col(frm.dvMain, "单号"))
        frm.m_strSql = " where a.Audit_Flag = 1 order by a.ID"
        Click(frm.tbReflash)
        ' The audited list is now CK001, CK003, CK004, so row 1 is CK003, and cancelling it leaves
        ' CK001,CK004.
        frm.dvMain.Rows(1).Cells(0).Value = True
        Click(frm.tbCancel)
        Assert.Equal("CK001,CK004", Col(frm.dvMain, "单号"))
    End Sub

    <Fact> Public Sub MoveAndSelectAllOrNone()
        Click(frm.tbDown)
        Assert.Equal("钢板,油漆", Col(frm.dvDetail, "名称"))
        Click(frm.tbUp)
        Assert.Equal("钢板,螺栓", Col(frm.dvDetail, "名称"))
        Fire(frm.lnk_All, New LinkLabelLinkClickedEventArgs(Nothing))
        Assert.Equal("True,True,True", Col(frm.dvMain, "选择"))
        Fire(frm.lnk_AllNo, New LinkLabelLinkClickedEventArgs(Nothing))
        Assert.Equal("False,False,False", Col(frm.dvMain, "选择"))
    End Sub

    <Fact> Public Sub SearchFiltersByAuditDeptAndDate()
        Dim f As New frmSearch
        f.Show(frm)
        f.rbAudit.Checked = True
        f.cmdSave.PerformClick()
        Click(frm.tbReflash)
        Assert.Equal("CK004", Col(frm.dvMain, "单号"))
        f = New frmSearch
        f.Show(frm)
        f.cmbDept_Other.SelectedIndex = 1
        f.txtFactory_Date.Value = Today.AddDays(-2)
        f.cmdSave.PerformClick()
        Assert.Equal("CK003", Col(frm.dvMain, "单号"))
    End Sub

    <Fact> Public Sub DetailSavesAmountPriceAndMoney()
        ' frmDetailInfo edits the current line, so 5 × 2.5 gives 12.50 while the first line stays
        ' at 2 × 100.
        frm.dvDetail.CurrentCell = frm.dvDetail.Rows(1).Cells(0)
        Dim f As New frmDetailInfo
        f.Show(frm)
        f.txtAmount.Text = "5"
        f.txtProductPrice.Text = "2.5"
        f.cmdSave.PerformClick()
        Assert.Equal("2.00,5.00", Col(frm.dvDetail, "数量"))
        Assert.Equal("200.00,12.50", Col(frm.dvDetail, "金额"))
    End Sub

    <Fact> Public Sub MainInfoSavesHeadOnly()
        Dim f As New frmMainInfo
        f.Show(frm)
        f.txtOrder_No.Text = "CK101"
        f.txtZK.Text = "0.9"
        f.cmdSave.PerformClick()
        Assert.Equal("CK101,CK002,CK003", Col(frm.dvMain, "单号"))
        Assert.Equal("100.00,1.50", Col(frm.dvDetail, "单价"))
    End Sub

    <Fact> Public Sub MainInfoDiscountsEveryLine()
        frm.dvMain.CurrentCell = frm.dvMain.Rows(2).Cells(1)
        Dim f As New frmMainInfo
        f.Show(frm)
        f.txtZK.Text = "0.9"
        ' With chkZD ticked, 0.9 reaches each line of the third bill: 1.44 is 1.60 × 0.9 and 28.80
        ' is 1.44 × 20.
        f.chkZD.Checked = True
        f.cmdSave.PerformClick()
        Assert.Equal("1.44,88.20", Col(frm.dvDetail, "单价"))
        Assert.Equal("28.80,352.80", Col(frm.dvDetail, "金额"))
    End Sub

    <Fact> Public Sub PriceRecordListsNewestFirstUpToTimes()
        Dim f As New frmPriceRecord
        f.Show(frm)
        Assert.Equal("CK003,CK002,CK001", Col(f.dvSearch, "单号"))
        ' txtTimes caps how many of the newest records are listed, so 2 keeps only CK003 and
        ' CK002.
        f.txtTimes.Text = "2"
        f.btnSearch.PerformClick()
        Assert.Equal("CK003,CK002", Col(f.dvSearch, "单号"))
    End Sub
End Class

''' <summary>
''' Builds the main form's header filter. Load fills the department list, headed by an entry whose
''' value is empty, and defaults to the last month and unaudited orders. Save rewrites the owner's
''' m_strSql and m_oParam together, then reloads it. The form must be shown with frmMain as owner.
''' </summary>
Public Class frmSearch
    Dim m_nMaxTableOrder As Short
    Dim frm1 As frmMain

    Public Sub New()
        InitializeComponent()
        ' Wired only here, so frmSearch_Load runs once per Load.
        AddHandler Me.Load, AddressOf frmSearch_Load
    End Sub

    Private Sub frmSearch_Load(sender As Object, e As EventArgs)
        frm1 = Me.Owner
        cmbDept_Other.Items.Add(New item("", "全部"))
        For Each r As DataRow In funGetTable("select ID, Dept_Name from T_Dept order by ID").Rows
            cmbDept_Other.Items.Add(New item(r!ID, r!Dept_Name))
        Next
        cmbDept_Other.SelectedIndex = 0
        txtFactory_Date.Value = Today.AddMonths(-1)
        txtFactory_DateE.Value = Today
        rbAudit_No.Checked = True
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If txtFactory_Date.Value.Date > txtFactory_DateE.Value.Date Then MsgBox("开始日期不能大于结束日期！") : Exit Sub
        Dim oDept As item = cmbDept_Other.SelectedItem
        ' Order matches the placeholders below: audit flag, start date, end date, with the
        ' department ID appended last.
        Dim oParam As New List(Of Object) From {If(rbAudit.Checked, 1, 0), txtFactory_Date.Value.Date, txtFactory_DateE.Value.Date}
        frm1.g_strDept_ID = oDept.value
        frm1.g_strDept_Name = oDept.text
        frm1.m_strSql = " where a.Audit_Flag = ? and a.Factory_Date between ? and ?"
        ' The empty value is the first entry, which adds neither a clause nor a parameter, keeping
        ' placeholder and parameter counts equal.
        If oDept.value <> "" Then frm1.m_strSql &= " and a.Dept_ID = ?" : oParam.Add(CInt(oDept.value))
        frm1.m_strSql &= " order by a.ID"
        frm1.m_oParam = oParam.ToArray()
        frm1.funLoadMain()
        Close()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class

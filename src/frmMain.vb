Public Class frmMain
    Public g_nFactory_Type As Short
    Public g_nFactoryIO_Flag As Short
    Public g_strDeptOrProvider As String
    Public m_bLoad_Flag As Boolean
    Public m_strSql As String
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

    Private Sub dvDetail_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dvDetail.CellDoubleClick
        funUpdateDetailInfo()
    End Sub
End Class

Imports System.Data.OleDb

Partial Public Class frmPriceRecord
    Private frm1 As frmMain
    ''' <summary>
    ''' Held as text and converted with CInt for the query.
    ''' </summary>
    Private m_strProduct_ID As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' The load handler is attached here, after InitializeComponent, so the grid and text boxes
        ' already exist when it runs.
        AddHandler Me.Load, AddressOf frmPriceRecord_Load
    End Sub

    Private Sub frmPriceRecord_Load(sender As Object, e As EventArgs)
        frm1 = Me.Owner
        ' The product comes from the row currently selected in the owner's detail grid.
        With frm1.dvDetail.CurrentRow.DataBoundItem
            m_strProduct_ID = !Product_ID
            txtProduct_Code.Text = !编码
            txtProduct_Name.Text = !名称
            txtProduct_Unit.Text = !单位
        End With
        LoadData()
    End Sub

    Private Sub LoadData()
        ' Non-numeric text gives Val a value of 0, so it is rejected here and the grid keeps its
        ' previous contents.
        If Val(txtTimes.Text) <= 0 Then MsgBox("次数必须大于0！") : Exit Sub
        ' Newest dates come first, with ties broken by detail ID, and the limit caps the rows. For
        ' example, entering 5.7 becomes CInt(5.7) = 6 rows.
        dvSearch.DataSource = funGetTable("select b.Order_No as 单号, b.Factory_Date as 日期, a.Amount as 数量, a.Product_Price as 单价 from T_Factory_Detail a join T_Factory b " & _
            "on a.Factory_ID = b.ID where a.Product_ID = ? order by b.Factory_Date desc, a.ID desc limit ?", CInt(m_strProduct_ID), CInt(Val(txtTimes.Text)))
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The search reruns the query with whatever count is in the text box now.
        LoadData()
    End Sub

End Class

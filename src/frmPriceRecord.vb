Imports System.Data.OleDb

Partial Public Class frmPriceRecord
    Private frm1 As frmMain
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
        m_strProduct_ID = frm1.dvDetail.CurrentRow.DataBoundItem!Product_ID
        With funGetTable("select Product_Code, Product_Name, Product_Unit from T_Product where ID = ?", CInt(m_strProduct_ID)).Rows(0)
            txtProduct_Code.Text = !Product_Code
            txtProduct_Name.Text = !Product_Name
            txtProduct_Unit.Text = !Product_Unit
        End With
        LoadData()
    End Sub

    Private Sub LoadData()
        If Val(txtTimes.Text) <= 0 Then MsgBox("次数必须大于0！") : Exit Sub
        dvSearch.DataSource = funGetTable("select b.Order_No as 单号, b.Factory_Date as 日期, a.Amount as 数量, a.Product_Price as 单价 from T_Factory_Detail a join T_Factory b " & _
            "on a.Factory_ID = b.ID where a.Product_ID = ? order by b.Factory_Date desc, a.ID desc limit ?", CInt(m_strProduct_ID), CInt(Val(txtTimes.Text)))
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    Private Sub btmSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmSave.Click
        LoadData()
    End Sub

End Class

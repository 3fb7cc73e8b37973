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

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    Private Sub btmSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmSave.Click
        LoadData()
    End Sub

End Class

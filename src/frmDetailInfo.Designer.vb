<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetailInfo
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Label16 = New Label With {.Text = "名称", .Location = New Point(10, 23)}
        txtProduct_Name = New TextBox With {.ReadOnly = True, .Location = New Point(80, 20)}
        Label17 = New Label With {.Text = "数量", .Location = New Point(10, 53)}
        txtAmount = New TextBox With {.Location = New Point(80, 50)}
        Label1 = New Label With {.Text = "单价", .Location = New Point(10, 83)}
        txtProductPrice = New TextBox With {.Location = New Point(80, 80)}
        Label2 = New Label With {.Text = "金额", .Location = New Point(10, 113)}
        txtProduct_Money = New TextBox With {.ReadOnly = True, .Location = New Point(80, 110)}
        cmdSave = New Button With {.Text = "保存", .Location = New Point(80, 145)}
        cmdExit = New Button With {.Text = "取消", .Location = New Point(165, 145)}
        Controls.AddRange({txtProduct_Name, txtAmount, txtProductPrice, txtProduct_Money, cmdSave, cmdExit, Label16, Label17, Label1, Label2})
        KeyPreview = True
        Text = "明细"
    End Sub

    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProductPrice As System.Windows.Forms.TextBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtProduct_Money As System.Windows.Forms.TextBox
    Friend WithEvents txtProduct_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class

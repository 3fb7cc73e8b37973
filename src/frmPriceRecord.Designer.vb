<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPriceRecord
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Label11 = New Label With {.Text = "编码", .Location = New Point(10, 23)}
        txtProduct_Code = New TextBox With {.ReadOnly = True, .Location = New Point(50, 20)}
        Label14 = New Label With {.Text = "名称", .Location = New Point(160, 23)}
        txtProduct_Name = New TextBox With {.ReadOnly = True, .Location = New Point(200, 20)}
        Label16 = New Label With {.Text = "单位", .Location = New Point(310, 23)}
        txtProduct_Unit = New TextBox With {.ReadOnly = True, .Location = New Point(350, 20)}
        GroupBox1 = New GroupBox With {.Text = "产品", .Dock = DockStyle.Top, .Height = 55}
        GroupBox1.Controls.AddRange({txtProduct_Code, txtProduct_Name, txtProduct_Unit, Label11, Label14, Label16})
        Label19 = New Label With {.Text = "最近次数", .Location = New Point(10, 23)}
        txtTimes = New TextBox With {.Text = "10", .Location = New Point(70, 20)}
        btnSearch = New Button With {.Text = "查询", .Location = New Point(180, 18)}
        btnCancel = New Button With {.Text = "关闭", .Location = New Point(265, 18)}
        dvSearch = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
        GroupBox2 = New GroupBox With {.Text = "单价记录", .Dock = DockStyle.Fill, .Padding = New Padding(3, 50, 3, 3)}
        GroupBox2.Controls.AddRange({dvSearch, txtTimes, btnSearch, btnCancel, Label19})
        ClientSize = New Size(470, 360)
        Controls.AddRange({GroupBox2, GroupBox1})
        Text = "单价记录"
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dvSearch As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTimes As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtProduct_Code As System.Windows.Forms.TextBox
    Friend WithEvents txtProduct_Unit As System.Windows.Forms.TextBox
    Friend WithEvents txtProduct_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        components = New System.ComponentModel.Container()
        ImageList1 = New ImageList(components)
        T_SYS_POS_DBBindingSource = New BindingSource(components)
        tbAudit = New ToolBarButton("审核")
        tbCancel = New ToolBarButton("取消审核")
        tbUp = New ToolBarButton("上一张")
        tbDown = New ToolBarButton("下一张")
        tbSearch = New ToolBarButton("查询")
        tbReflash = New ToolBarButton("刷新")
        tbExit = New ToolBarButton("退出")
        Dim nSeparator As ToolBarButtonStyle = ToolBarButtonStyle.Separator
        ToolBarButton1 = New ToolBarButton With {.Style = nSeparator}
        ToolBarButton2 = New ToolBarButton With {.Style = nSeparator}
        ToolBarButton4 = New ToolBarButton With {.Style = nSeparator}
        ToolBarButton5 = New ToolBarButton With {.Style = nSeparator}
        ToolBarButton6 = New ToolBarButton With {.Style = nSeparator}
        TBMain = New ToolBar With {.ImageList = ImageList1}
        TBMain.Buttons.AddRange({tbAudit, ToolBarButton1, tbCancel, ToolBarButton2, tbUp, tbDown, ToolBarButton4, tbSearch, ToolBarButton5, tbReflash, ToolBarButton6, tbExit})
        dvMain = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
        lnk_All = New LinkLabel With {.Text = "全选", .Location = New Point(10, 18)}
        lnk_AllNo = New LinkLabel With {.Text = "全不选", .Location = New Point(110, 18)}
        Label1 = New Label With {.Text = "勾选单据后审核", .Location = New Point(210, 18)}
        GroupBox1 = New GroupBox With {.Text = "出库单", .Dock = DockStyle.Fill, .Padding = New Padding(3, 40, 3, 3)}
        GroupBox1.Controls.AddRange({dvMain, lnk_All, lnk_AllNo, Label1})
        dvDetail = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True}
        btnUpdatePrice = New Button With {.Text = "单价记录", .Location = New Point(10, 14)}
        Label2 = New Label With {.Text = "出库明细", .Location = New Point(100, 18)}
        lblTip = New Label With {.Text = "双击单据改单头，双击明细改数量单价", .Location = New Point(200, 18), .Width = 300}
        GroupBox2 = New GroupBox With {.Text = "明细", .Dock = DockStyle.Fill, .Padding = New Padding(3, 40, 3, 3)}
        GroupBox2.Controls.AddRange({dvDetail, btnUpdatePrice, Label2, lblTip})
        SplitContainer1 = New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
        SplitContainer1.Panel1.Controls.Add(GroupBox1)
        SplitContainer1.Panel2.Controls.Add(GroupBox2)
        ClientSize = New Size(900, 600)
        Controls.AddRange({SplitContainer1, TBMain})
        Text = "材料出库审核"
    End Sub

    Friend WithEvents TBMain As System.Windows.Forms.ToolBar
    Friend WithEvents tbAudit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbCancel As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbExit As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents T_SYS_POS_DBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dvMain As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dvDetail As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbUp As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbDown As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSearch As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbReflash As System.Windows.Forms.ToolBarButton
    Friend WithEvents lnk_All As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_AllNo As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents btnUpdatePrice As System.Windows.Forms.Button
End Class

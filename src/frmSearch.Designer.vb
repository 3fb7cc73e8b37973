<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch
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
        Label1 = New Label With {.Text = "出库日期", .Location = New Point(10, 23)}
        txtFactory_Date = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(80, 20)}
        Label3 = New Label With {.Text = "至", .Location = New Point(10, 53)}
        txtFactory_DateE = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(80, 50)}
        Label2 = New Label With {.Text = "部门", .Location = New Point(10, 83)}
        cmbDept_Other = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(80, 80)}
        rbAudit_No = New RadioButton With {.Text = "未审核", .Location = New Point(80, 110)}
        rbAudit = New RadioButton With {.Text = "已审核", .Location = New Point(190, 110)}
        cmdSave = New Button With {.Text = "确定", .Location = New Point(80, 145)}
        cmdExit = New Button With {.Text = "取消", .Location = New Point(165, 145)}
        Controls.AddRange({txtFactory_Date, txtFactory_DateE, cmbDept_Other, rbAudit_No, rbAudit, cmdSave, cmdExit, Label1, Label3, Label2})
        Text = "查询"
    End Sub

    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents txtFactory_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbDept_Other As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFactory_DateE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbAudit As System.Windows.Forms.RadioButton
    Friend WithEvents rbAudit_No As System.Windows.Forms.RadioButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainInfo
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
        Label11 = New Label With {.Text = "单号", .Location = New Point(10, 23)}
        txtOrder_No = New TextBox With {.Location = New Point(80, 20)}
        Label1 = New Label With {.Text = "出库日期", .Location = New Point(10, 53)}
        txtFactory_Date = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(80, 50)}
        Label2 = New Label With {.Text = "申请日期", .Location = New Point(10, 83)}
        txtRequest_Date = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(80, 80)}
        Label3 = New Label With {.Text = "折扣", .Location = New Point(10, 113)}
        txtZK = New TextBox With {.Location = New Point(80, 110)}
        chkZD = New CheckBox With {.Text = "整单打折", .Location = New Point(80, 140)}
        cmdSave = New Button With {.Text = "保存", .Location = New Point(80, 175)}
        cmdExit = New Button With {.Text = "取消", .Location = New Point(165, 175)}
        Controls.AddRange({txtOrder_No, txtFactory_Date, txtRequest_Date, txtZK, chkZD, cmdSave, cmdExit, Label11, Label1, Label2, Label3})
        KeyPreview = True
        Text = "单据信息"
    End Sub

    Friend WithEvents txtFactory_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtRequest_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtZK As System.Windows.Forms.TextBox
    Friend WithEvents chkZD As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button_version = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Text_log = New System.Windows.Forms.TextBox()
        Me.Button_openDrawer = New System.Windows.Forms.Button()
        Me.Button_Matricola = New System.Windows.Forms.Button()
        Me.Button_Firmware = New System.Windows.Forms.Button()
        Me.Button_reset = New System.Windows.Forms.Button()
        Me.Button_Get_Setup = New System.Windows.Forms.Button()
        Me.Combo_ECR = New System.Windows.Forms.ComboBox()
        Me.Command_Setup = New System.Windows.Forms.Button()
        Me.Text_ToPrint = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Text_TotalPayed = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text_PaymentType = New System.Windows.Forms.TextBox()
        Me.Command_Bill = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_version
        '
        Me.Button_version.Location = New System.Drawing.Point(210, 12)
        Me.Button_version.Name = "Button_version"
        Me.Button_version.Size = New System.Drawing.Size(75, 23)
        Me.Button_version.TabIndex = 0
        Me.Button_version.Text = "Version"
        Me.Button_version.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 98)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(268, 175)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Text_PaymentType)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Text_TotalPayed)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Text_ToPrint)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(260, 149)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Items"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Text_log)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(260, 149)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Log"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Text_log
        '
        Me.Text_log.Location = New System.Drawing.Point(7, 7)
        Me.Text_log.Multiline = True
        Me.Text_log.Name = "Text_log"
        Me.Text_log.Size = New System.Drawing.Size(247, 136)
        Me.Text_log.TabIndex = 0
        '
        'Button_openDrawer
        '
        Me.Button_openDrawer.Location = New System.Drawing.Point(16, 12)
        Me.Button_openDrawer.Name = "Button_openDrawer"
        Me.Button_openDrawer.Size = New System.Drawing.Size(107, 23)
        Me.Button_openDrawer.TabIndex = 2
        Me.Button_openDrawer.Text = "Apri cassetto"
        Me.Button_openDrawer.UseVisualStyleBackColor = True
        '
        'Button_Matricola
        '
        Me.Button_Matricola.Location = New System.Drawing.Point(16, 41)
        Me.Button_Matricola.Name = "Button_Matricola"
        Me.Button_Matricola.Size = New System.Drawing.Size(107, 23)
        Me.Button_Matricola.TabIndex = 3
        Me.Button_Matricola.Text = "Matricola ECR"
        Me.Button_Matricola.UseVisualStyleBackColor = True
        '
        'Button_Firmware
        '
        Me.Button_Firmware.Location = New System.Drawing.Point(210, 41)
        Me.Button_Firmware.Name = "Button_Firmware"
        Me.Button_Firmware.Size = New System.Drawing.Size(75, 23)
        Me.Button_Firmware.TabIndex = 4
        Me.Button_Firmware.Text = "Firmware"
        Me.Button_Firmware.UseVisualStyleBackColor = True
        '
        'Button_reset
        '
        Me.Button_reset.Location = New System.Drawing.Point(129, 12)
        Me.Button_reset.Name = "Button_reset"
        Me.Button_reset.Size = New System.Drawing.Size(75, 23)
        Me.Button_reset.TabIndex = 5
        Me.Button_reset.Text = "Reset"
        Me.Button_reset.UseVisualStyleBackColor = True
        '
        'Button_Get_Setup
        '
        Me.Button_Get_Setup.Location = New System.Drawing.Point(129, 41)
        Me.Button_Get_Setup.Name = "Button_Get_Setup"
        Me.Button_Get_Setup.Size = New System.Drawing.Size(75, 23)
        Me.Button_Get_Setup.TabIndex = 6
        Me.Button_Get_Setup.Text = "Get setup"
        Me.Button_Get_Setup.UseVisualStyleBackColor = True
        '
        'Combo_ECR
        '
        Me.Combo_ECR.FormattingEnabled = True
        Me.Combo_ECR.Items.AddRange(New Object() {"Kabel", "Olivetti_Logic", "RCH_G", "Sarema_XonXoff"})
        Me.Combo_ECR.Location = New System.Drawing.Point(129, 71)
        Me.Combo_ECR.Name = "Combo_ECR"
        Me.Combo_ECR.Size = New System.Drawing.Size(134, 21)
        Me.Combo_ECR.Sorted = True
        Me.Combo_ECR.TabIndex = 7
        Me.Combo_ECR.Text = "Olivetti_Logic"
        '
        'Command_Setup
        '
        Me.Command_Setup.Location = New System.Drawing.Point(270, 71)
        Me.Command_Setup.Name = "Command_Setup"
        Me.Command_Setup.Size = New System.Drawing.Size(15, 23)
        Me.Command_Setup.TabIndex = 8
        Me.Command_Setup.Text = "?"
        Me.Command_Setup.UseVisualStyleBackColor = True
        '
        'Text_ToPrint
        '
        Me.Text_ToPrint.Location = New System.Drawing.Point(6, 6)
        Me.Text_ToPrint.Multiline = True
        Me.Text_ToPrint.Name = "Text_ToPrint"
        Me.Text_ToPrint.Size = New System.Drawing.Size(248, 109)
        Me.Text_ToPrint.TabIndex = 0
        Me.Text_ToPrint.Text = "Item1,10,20,1,0,Description1,Des2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Item2,8,20,2,10,Descriptio" & _
    "n2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Item3,10.35,20,1,50"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Grand total"
        '
        'Text_TotalPayed
        '
        Me.Text_TotalPayed.Location = New System.Drawing.Point(71, 122)
        Me.Text_TotalPayed.Name = "Text_TotalPayed"
        Me.Text_TotalPayed.Size = New System.Drawing.Size(53, 20)
        Me.Text_TotalPayed.TabIndex = 2
        Me.Text_TotalPayed.Text = "100"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(129, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "by"
        '
        'Text_PaymentType
        '
        Me.Text_PaymentType.Location = New System.Drawing.Point(153, 121)
        Me.Text_PaymentType.Name = "Text_PaymentType"
        Me.Text_PaymentType.Size = New System.Drawing.Size(68, 20)
        Me.Text_PaymentType.TabIndex = 4
        Me.Text_PaymentType.Text = "Cash"
        '
        'Command_Bill
        '
        Me.Command_Bill.Location = New System.Drawing.Point(12, 279)
        Me.Command_Bill.Name = "Command_Bill"
        Me.Command_Bill.Size = New System.Drawing.Size(264, 33)
        Me.Command_Bill.TabIndex = 9
        Me.Command_Bill.Text = "Print bill"
        Me.Command_Bill.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 320)
        Me.Controls.Add(Me.Command_Bill)
        Me.Controls.Add(Me.Command_Setup)
        Me.Controls.Add(Me.Combo_ECR)
        Me.Controls.Add(Me.Button_Get_Setup)
        Me.Controls.Add(Me.Button_reset)
        Me.Controls.Add(Me.Button_Firmware)
        Me.Controls.Add(Me.Button_Matricola)
        Me.Controls.Add(Me.Button_openDrawer)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button_version)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_version As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Text_log As System.Windows.Forms.TextBox
    Friend WithEvents Button_openDrawer As System.Windows.Forms.Button
    Friend WithEvents Button_Matricola As System.Windows.Forms.Button
    Friend WithEvents Button_Firmware As System.Windows.Forms.Button
    Friend WithEvents Button_reset As System.Windows.Forms.Button
    Friend WithEvents Button_Get_Setup As System.Windows.Forms.Button
    Friend WithEvents Combo_ECR As System.Windows.Forms.ComboBox
    Friend WithEvents Command_Setup As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Text_ToPrint As System.Windows.Forms.TextBox
    Friend WithEvents Text_TotalPayed As System.Windows.Forms.TextBox
    Friend WithEvents Text_PaymentType As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Command_Bill As System.Windows.Forms.Button

End Class

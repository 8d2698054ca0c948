<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheck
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheck))
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblLRC = New System.Windows.Forms.Label
        Me.txtLRC = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblXorBCC = New System.Windows.Forms.Label
        Me.txtXorBCC = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblOrg = New System.Windows.Forms.Label
        Me.txtOrg = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAddBCC = New System.Windows.Forms.Label
        Me.txtAddBCC = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCal = New System.Windows.Forms.Button
        Me.lblcrc = New System.Windows.Forms.Label
        Me.txtCRC = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtInstr = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.txtInData = New System.Windows.Forms.TextBox
        Me.lblInData = New System.Windows.Forms.Label
        Me.cboInGrad = New System.Windows.Forms.ComboBox
        Me.lblInGrad = New System.Windows.Forms.Label
        Me.grpOutput = New System.Windows.Forms.GroupBox
        Me.txtOutData = New System.Windows.Forms.TextBox
        Me.lblOutData = New System.Windows.Forms.Label
        Me.cboOutGrad = New System.Windows.Forms.ComboBox
        Me.lblOutGrad = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.grpInput.SuspendLayout()
        Me.grpOutput.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(564, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "H"
        '
        'lblLRC
        '
        Me.lblLRC.AutoSize = True
        Me.lblLRC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLRC.Location = New System.Drawing.Point(330, 176)
        Me.lblLRC.Name = "lblLRC"
        Me.lblLRC.Size = New System.Drawing.Size(71, 12)
        Me.lblLRC.TabIndex = 41
        Me.lblLRC.Text = "LRC校验码："
        '
        'txtLRC
        '
        Me.txtLRC.Location = New System.Drawing.Point(427, 174)
        Me.txtLRC.Name = "txtLRC"
        Me.txtLRC.Size = New System.Drawing.Size(131, 21)
        Me.txtLRC.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(564, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 12)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "H"
        '
        'lblXorBCC
        '
        Me.lblXorBCC.AutoSize = True
        Me.lblXorBCC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblXorBCC.Location = New System.Drawing.Point(330, 140)
        Me.lblXorBCC.Name = "lblXorBCC"
        Me.lblXorBCC.Size = New System.Drawing.Size(95, 12)
        Me.lblXorBCC.TabIndex = 38
        Me.lblXorBCC.Text = "BCC异或校验码："
        '
        'txtXorBCC
        '
        Me.txtXorBCC.Location = New System.Drawing.Point(427, 138)
        Me.txtXorBCC.Name = "txtXorBCC"
        Me.txtXorBCC.Size = New System.Drawing.Size(131, 21)
        Me.txtXorBCC.TabIndex = 37
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(609, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "H"
        '
        'lblOrg
        '
        Me.lblOrg.AutoSize = True
        Me.lblOrg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOrg.Location = New System.Drawing.Point(331, 41)
        Me.lblOrg.Name = "lblOrg"
        Me.lblOrg.Size = New System.Drawing.Size(65, 12)
        Me.lblOrg.TabIndex = 35
        Me.lblOrg.Text = "原始数据："
        '
        'txtOrg
        '
        Me.txtOrg.Location = New System.Drawing.Point(402, 38)
        Me.txtOrg.Name = "txtOrg"
        Me.txtOrg.Size = New System.Drawing.Size(201, 21)
        Me.txtOrg.TabIndex = 34
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(564, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "H"
        '
        'lblAddBCC
        '
        Me.lblAddBCC.AutoSize = True
        Me.lblAddBCC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddBCC.Location = New System.Drawing.Point(330, 104)
        Me.lblAddBCC.Name = "lblAddBCC"
        Me.lblAddBCC.Size = New System.Drawing.Size(83, 12)
        Me.lblAddBCC.TabIndex = 32
        Me.lblAddBCC.Text = "BCC和校验码："
        '
        'txtAddBCC
        '
        Me.txtAddBCC.Location = New System.Drawing.Point(427, 102)
        Me.txtAddBCC.Name = "txtAddBCC"
        Me.txtAddBCC.Size = New System.Drawing.Size(131, 21)
        Me.txtAddBCC.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(564, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "H"
        '
        'btnCal
        '
        Me.btnCal.Location = New System.Drawing.Point(603, 167)
        Me.btnCal.Name = "btnCal"
        Me.btnCal.Size = New System.Drawing.Size(83, 30)
        Me.btnCal.TabIndex = 29
        Me.btnCal.Text = "计算"
        Me.btnCal.UseVisualStyleBackColor = True
        '
        'lblcrc
        '
        Me.lblcrc.AutoSize = True
        Me.lblcrc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblcrc.Location = New System.Drawing.Point(330, 73)
        Me.lblcrc.Name = "lblcrc"
        Me.lblcrc.Size = New System.Drawing.Size(71, 12)
        Me.lblcrc.TabIndex = 28
        Me.lblcrc.Text = "CRC校验码："
        '
        'txtCRC
        '
        Me.txtCRC.Location = New System.Drawing.Point(427, 70)
        Me.txtCRC.Name = "txtCRC"
        Me.txtCRC.Size = New System.Drawing.Size(131, 21)
        Me.txtCRC.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(-203, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 12)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "BCC异或校验码："
        '
        'txtInstr
        '
        Me.txtInstr.BackColor = System.Drawing.SystemColors.Control
        Me.txtInstr.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.txtInstr.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txtInstr.Location = New System.Drawing.Point(15, 27)
        Me.txtInstr.Multiline = True
        Me.txtInstr.Name = "txtInstr"
        Me.txtInstr.Size = New System.Drawing.Size(262, 155)
        Me.txtInstr.TabIndex = 44
        Me.txtInstr.Text = vbCrLf & vbCrLf & "例如：通信地址(Address)=01H，" & vbCrLf & _
            "      指令码(CMD)=06H，" & vbCrLf & _
            "      数据地址(Data Address)=0100H，" & vbCrLf & _
            "      数据内容=1770H，" & vbCrLf & _
            "      则请输入010601001770，" & vbCrLf & _
            " 点击计算，即可得到相关校验码。"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.TextBox1.Location = New System.Drawing.Point(13, 24)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(208, 123)
        Me.TextBox1.TabIndex = 45
        Me.TextBox1.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "数值基" & _
            "底转换：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2进制，8进制，10进制及16进制之间的转换。"
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.txtInData)
        Me.grpInput.Controls.Add(Me.lblInData)
        Me.grpInput.Controls.Add(Me.cboInGrad)
        Me.grpInput.Controls.Add(Me.lblInGrad)
        Me.grpInput.Location = New System.Drawing.Point(235, 42)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(210, 105)
        Me.grpInput.TabIndex = 46
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "输入"
        '
        'txtInData
        '
        Me.txtInData.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtInData.Location = New System.Drawing.Point(53, 58)
        Me.txtInData.Name = "txtInData"
        Me.txtInData.Size = New System.Drawing.Size(151, 21)
        Me.txtInData.TabIndex = 47
        '
        'lblInData
        '
        Me.lblInData.AutoSize = True
        Me.lblInData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInData.Location = New System.Drawing.Point(6, 61)
        Me.lblInData.Name = "lblInData"
        Me.lblInData.Size = New System.Drawing.Size(41, 12)
        Me.lblInData.TabIndex = 38
        Me.lblInData.Text = "数据："
        '
        'cboInGrad
        '
        Me.cboInGrad.FormattingEnabled = True
        Me.cboInGrad.Items.AddRange(New Object() {"二进制", "八进制", "十进制", "十六进制"})
        Me.cboInGrad.Location = New System.Drawing.Point(53, 25)
        Me.cboInGrad.Name = "cboInGrad"
        Me.cboInGrad.Size = New System.Drawing.Size(151, 20)
        Me.cboInGrad.TabIndex = 37
        '
        'lblInGrad
        '
        Me.lblInGrad.AutoSize = True
        Me.lblInGrad.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInGrad.Location = New System.Drawing.Point(6, 28)
        Me.lblInGrad.Name = "lblInGrad"
        Me.lblInGrad.Size = New System.Drawing.Size(41, 12)
        Me.lblInGrad.TabIndex = 36
        Me.lblInGrad.Text = "进制："
        '
        'grpOutput
        '
        Me.grpOutput.Controls.Add(Me.txtOutData)
        Me.grpOutput.Controls.Add(Me.lblOutData)
        Me.grpOutput.Controls.Add(Me.cboOutGrad)
        Me.grpOutput.Controls.Add(Me.lblOutGrad)
        Me.grpOutput.Location = New System.Drawing.Point(465, 42)
        Me.grpOutput.Name = "grpOutput"
        Me.grpOutput.Size = New System.Drawing.Size(210, 105)
        Me.grpOutput.TabIndex = 47
        Me.grpOutput.TabStop = False
        Me.grpOutput.Text = "输出"
        '
        'txtOutData
        '
        Me.txtOutData.Location = New System.Drawing.Point(53, 58)
        Me.txtOutData.Name = "txtOutData"
        Me.txtOutData.Size = New System.Drawing.Size(151, 21)
        Me.txtOutData.TabIndex = 47
        '
        'lblOutData
        '
        Me.lblOutData.AutoSize = True
        Me.lblOutData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOutData.Location = New System.Drawing.Point(6, 61)
        Me.lblOutData.Name = "lblOutData"
        Me.lblOutData.Size = New System.Drawing.Size(41, 12)
        Me.lblOutData.TabIndex = 38
        Me.lblOutData.Text = "数据："
        '
        'cboOutGrad
        '
        Me.cboOutGrad.FormattingEnabled = True
        Me.cboOutGrad.Items.AddRange(New Object() {"二进制", "八进制", "十进制", "十六进制"})
        Me.cboOutGrad.Location = New System.Drawing.Point(53, 25)
        Me.cboOutGrad.Name = "cboOutGrad"
        Me.cboOutGrad.Size = New System.Drawing.Size(151, 20)
        Me.cboOutGrad.TabIndex = 37
        '
        'lblOutGrad
        '
        Me.lblOutGrad.AutoSize = True
        Me.lblOutGrad.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOutGrad.Location = New System.Drawing.Point(6, 28)
        Me.lblOutGrad.Name = "lblOutGrad"
        Me.lblOutGrad.Size = New System.Drawing.Size(41, 12)
        Me.lblOutGrad.TabIndex = 36
        Me.lblOutGrad.Text = "进制："
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtInstr)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCRC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblcrc)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnCal)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtAddBCC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblLRC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblAddBCC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtLRC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtOrg)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblOrg)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblXorBCC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtXorBCC)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpInput)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpOutput)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Size = New System.Drawing.Size(700, 395)
        Me.SplitContainer1.SplitterDistance = 214
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 48
        '
        'frmCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 395)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Label5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCheck"
        Me.Text = "校验码快速计算"
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        Me.grpOutput.ResumeLayout(False)
        Me.grpOutput.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblLRC As System.Windows.Forms.Label
    Friend WithEvents txtLRC As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblXorBCC As System.Windows.Forms.Label
    Friend WithEvents txtXorBCC As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblOrg As System.Windows.Forms.Label
    Friend WithEvents txtOrg As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAddBCC As System.Windows.Forms.Label
    Friend WithEvents txtAddBCC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCal As System.Windows.Forms.Button
    Friend WithEvents lblcrc As System.Windows.Forms.Label
    Friend WithEvents txtCRC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtInstr As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents lblInGrad As System.Windows.Forms.Label
    Friend WithEvents txtInData As System.Windows.Forms.TextBox
    Friend WithEvents lblInData As System.Windows.Forms.Label
    Friend WithEvents cboInGrad As System.Windows.Forms.ComboBox
    Friend WithEvents grpOutput As System.Windows.Forms.GroupBox
    Friend WithEvents txtOutData As System.Windows.Forms.TextBox
    Friend WithEvents lblOutData As System.Windows.Forms.Label
    Friend WithEvents cboOutGrad As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutGrad As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class

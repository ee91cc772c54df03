<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSOM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSOM))
        Me.btnLoadData = New System.Windows.Forms.Button
        Me.btnNorm = New System.Windows.Forms.Button
        Me.btnInitialize = New System.Windows.Forms.Button
        Me.btnTrain = New System.Windows.Forms.Button
        Me.btnPredict = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblIteration = New System.Windows.Forms.Label
        Me.chkWinner = New System.Windows.Forms.CheckBox
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog
        Me.cboMap = New System.Windows.Forms.ComboBox
        Me.lblMsg = New System.Windows.Forms.Label
        Me.lvwData = New System.Windows.Forms.ListView
        Me.lvwNorm = New System.Windows.Forms.ListView
        Me.lblN00 = New System.Windows.Forms.Label
        Me.lblN01 = New System.Windows.Forms.Label
        Me.lblN02 = New System.Windows.Forms.Label
        Me.lblN03 = New System.Windows.Forms.Label
        Me.lblN13 = New System.Windows.Forms.Label
        Me.lblN12 = New System.Windows.Forms.Label
        Me.lblN11 = New System.Windows.Forms.Label
        Me.lblN10 = New System.Windows.Forms.Label
        Me.lblN23 = New System.Windows.Forms.Label
        Me.lblN22 = New System.Windows.Forms.Label
        Me.lblN21 = New System.Windows.Forms.Label
        Me.lblN20 = New System.Windows.Forms.Label
        Me.lblN33 = New System.Windows.Forms.Label
        Me.lblN32 = New System.Windows.Forms.Label
        Me.lblN31 = New System.Windows.Forms.Label
        Me.lblN30 = New System.Windows.Forms.Label
        Me.txtNode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtError = New System.Windows.Forms.TextBox
        Me.lblError = New System.Windows.Forms.Label
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnLoadData
        '
        Me.btnLoadData.Location = New System.Drawing.Point(104, 49)
        Me.btnLoadData.Name = "btnLoadData"
        Me.btnLoadData.Size = New System.Drawing.Size(112, 23)
        Me.btnLoadData.TabIndex = 0
        Me.btnLoadData.Text = "1- Load Data"
        Me.btnLoadData.UseVisualStyleBackColor = True
        '
        'btnNorm
        '
        Me.btnNorm.Location = New System.Drawing.Point(425, 49)
        Me.btnNorm.Name = "btnNorm"
        Me.btnNorm.Size = New System.Drawing.Size(111, 23)
        Me.btnNorm.TabIndex = 21
        Me.btnNorm.Text = "2- Normalize"
        Me.btnNorm.UseVisualStyleBackColor = True
        '
        'btnInitialize
        '
        Me.btnInitialize.Location = New System.Drawing.Point(753, 47)
        Me.btnInitialize.Name = "btnInitialize"
        Me.btnInitialize.Size = New System.Drawing.Size(111, 23)
        Me.btnInitialize.TabIndex = 22
        Me.btnInitialize.Text = "3- Initialize"
        Me.btnInitialize.UseVisualStyleBackColor = True
        '
        'btnTrain
        '
        Me.btnTrain.Location = New System.Drawing.Point(657, 355)
        Me.btnTrain.Name = "btnTrain"
        Me.btnTrain.Size = New System.Drawing.Size(112, 23)
        Me.btnTrain.TabIndex = 25
        Me.btnTrain.Text = "4- Train"
        Me.ToolTip1.SetToolTip(Me.btnTrain, "Click ESC to stop training")
        Me.btnTrain.UseVisualStyleBackColor = True
        '
        'btnPredict
        '
        Me.btnPredict.Location = New System.Drawing.Point(809, 355)
        Me.btnPredict.Name = "btnPredict"
        Me.btnPredict.Size = New System.Drawing.Size(112, 23)
        Me.btnPredict.TabIndex = 37
        Me.btnPredict.Text = "5- Predict"
        Me.btnPredict.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = Global.ClusterSOM.My.Resources.Resources.SOM
        Me.PictureBox3.Location = New System.Drawing.Point(104, -7)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(112, 50)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 30
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = Global.ClusterSOM.My.Resources.Resources.Wi2
        Me.PictureBox2.Location = New System.Drawing.Point(797, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(31, 42)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.ClusterSOM.My.Resources.Resources.Vi
        Me.PictureBox1.Location = New System.Drawing.Point(464, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(31, 42)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'lblIteration
        '
        Me.lblIteration.BackColor = System.Drawing.Color.Transparent
        Me.lblIteration.Location = New System.Drawing.Point(677, 434)
        Me.lblIteration.Name = "lblIteration"
        Me.lblIteration.Size = New System.Drawing.Size(75, 23)
        Me.lblIteration.TabIndex = 43
        Me.lblIteration.Text = "0"
        Me.lblIteration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblIteration, "Iterations")
        '
        'chkWinner
        '
        Me.chkWinner.AutoSize = True
        Me.chkWinner.BackColor = System.Drawing.Color.Transparent
        Me.chkWinner.Location = New System.Drawing.Point(679, 474)
        Me.chkWinner.Name = "chkWinner"
        Me.chkWinner.Size = New System.Drawing.Size(90, 17)
        Me.chkWinner.TabIndex = 42
        Me.chkWinner.Text = "Show Winner"
        Me.chkWinner.UseVisualStyleBackColor = False
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "OpenFileDialog1"
        '
        'cboMap
        '
        Me.cboMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMap.FormattingEnabled = True
        Me.cboMap.Items.AddRange(New Object() {"2x2", "3x3", "4x4"})
        Me.cboMap.Location = New System.Drawing.Point(931, 49)
        Me.cboMap.Name = "cboMap"
        Me.cboMap.Size = New System.Drawing.Size(49, 21)
        Me.cboMap.TabIndex = 44
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblMsg.ForeColor = System.Drawing.Color.Maroon
        Me.lblMsg.Location = New System.Drawing.Point(12, 401)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(0, 13)
        Me.lblMsg.TabIndex = 45
        '
        'lvwData
        '
        Me.lvwData.GridLines = True
        Me.lvwData.Location = New System.Drawing.Point(12, 78)
        Me.lvwData.Name = "lvwData"
        Me.lvwData.Size = New System.Drawing.Size(301, 435)
        Me.lvwData.TabIndex = 46
        Me.lvwData.UseCompatibleStateImageBehavior = False
        Me.lvwData.View = System.Windows.Forms.View.Details
        '
        'lvwNorm
        '
        Me.lvwNorm.GridLines = True
        Me.lvwNorm.Location = New System.Drawing.Point(325, 78)
        Me.lvwNorm.Name = "lvwNorm"
        Me.lvwNorm.Size = New System.Drawing.Size(301, 435)
        Me.lvwNorm.TabIndex = 47
        Me.lvwNorm.UseCompatibleStateImageBehavior = False
        Me.lvwNorm.View = System.Windows.Forms.View.Details
        '
        'lblN00
        '
        Me.lblN00.BackColor = System.Drawing.Color.White
        Me.lblN00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN00.Location = New System.Drawing.Point(639, 78)
        Me.lblN00.Name = "lblN00"
        Me.lblN00.Size = New System.Drawing.Size(86, 63)
        Me.lblN00.TabIndex = 48
        Me.lblN00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN01
        '
        Me.lblN01.BackColor = System.Drawing.Color.White
        Me.lblN01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN01.Location = New System.Drawing.Point(724, 78)
        Me.lblN01.Name = "lblN01"
        Me.lblN01.Size = New System.Drawing.Size(86, 63)
        Me.lblN01.TabIndex = 49
        Me.lblN01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN02
        '
        Me.lblN02.BackColor = System.Drawing.Color.White
        Me.lblN02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN02.Location = New System.Drawing.Point(809, 78)
        Me.lblN02.Name = "lblN02"
        Me.lblN02.Size = New System.Drawing.Size(86, 63)
        Me.lblN02.TabIndex = 50
        Me.lblN02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN03
        '
        Me.lblN03.BackColor = System.Drawing.Color.White
        Me.lblN03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN03.Location = New System.Drawing.Point(894, 78)
        Me.lblN03.Name = "lblN03"
        Me.lblN03.Size = New System.Drawing.Size(86, 63)
        Me.lblN03.TabIndex = 51
        Me.lblN03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN13
        '
        Me.lblN13.BackColor = System.Drawing.Color.White
        Me.lblN13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN13.Location = New System.Drawing.Point(894, 140)
        Me.lblN13.Name = "lblN13"
        Me.lblN13.Size = New System.Drawing.Size(86, 63)
        Me.lblN13.TabIndex = 55
        Me.lblN13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN12
        '
        Me.lblN12.BackColor = System.Drawing.Color.White
        Me.lblN12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN12.Location = New System.Drawing.Point(809, 140)
        Me.lblN12.Name = "lblN12"
        Me.lblN12.Size = New System.Drawing.Size(86, 63)
        Me.lblN12.TabIndex = 54
        Me.lblN12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN11
        '
        Me.lblN11.BackColor = System.Drawing.Color.White
        Me.lblN11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN11.Location = New System.Drawing.Point(724, 140)
        Me.lblN11.Name = "lblN11"
        Me.lblN11.Size = New System.Drawing.Size(86, 63)
        Me.lblN11.TabIndex = 53
        Me.lblN11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN10
        '
        Me.lblN10.BackColor = System.Drawing.Color.White
        Me.lblN10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN10.Location = New System.Drawing.Point(639, 140)
        Me.lblN10.Name = "lblN10"
        Me.lblN10.Size = New System.Drawing.Size(86, 63)
        Me.lblN10.TabIndex = 52
        Me.lblN10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN23
        '
        Me.lblN23.BackColor = System.Drawing.Color.White
        Me.lblN23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN23.Location = New System.Drawing.Point(894, 202)
        Me.lblN23.Name = "lblN23"
        Me.lblN23.Size = New System.Drawing.Size(86, 63)
        Me.lblN23.TabIndex = 59
        Me.lblN23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN22
        '
        Me.lblN22.BackColor = System.Drawing.Color.White
        Me.lblN22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN22.Location = New System.Drawing.Point(809, 202)
        Me.lblN22.Name = "lblN22"
        Me.lblN22.Size = New System.Drawing.Size(86, 63)
        Me.lblN22.TabIndex = 58
        Me.lblN22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN21
        '
        Me.lblN21.BackColor = System.Drawing.Color.White
        Me.lblN21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN21.Location = New System.Drawing.Point(724, 202)
        Me.lblN21.Name = "lblN21"
        Me.lblN21.Size = New System.Drawing.Size(86, 63)
        Me.lblN21.TabIndex = 57
        Me.lblN21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN20
        '
        Me.lblN20.BackColor = System.Drawing.Color.White
        Me.lblN20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN20.Location = New System.Drawing.Point(639, 202)
        Me.lblN20.Name = "lblN20"
        Me.lblN20.Size = New System.Drawing.Size(86, 63)
        Me.lblN20.TabIndex = 56
        Me.lblN20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN33
        '
        Me.lblN33.BackColor = System.Drawing.Color.White
        Me.lblN33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN33.Location = New System.Drawing.Point(894, 264)
        Me.lblN33.Name = "lblN33"
        Me.lblN33.Size = New System.Drawing.Size(86, 63)
        Me.lblN33.TabIndex = 63
        Me.lblN33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN32
        '
        Me.lblN32.BackColor = System.Drawing.Color.White
        Me.lblN32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN32.Location = New System.Drawing.Point(809, 264)
        Me.lblN32.Name = "lblN32"
        Me.lblN32.Size = New System.Drawing.Size(86, 63)
        Me.lblN32.TabIndex = 62
        Me.lblN32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN31
        '
        Me.lblN31.BackColor = System.Drawing.Color.White
        Me.lblN31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN31.Location = New System.Drawing.Point(724, 264)
        Me.lblN31.Name = "lblN31"
        Me.lblN31.Size = New System.Drawing.Size(86, 63)
        Me.lblN31.TabIndex = 61
        Me.lblN31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN30
        '
        Me.lblN30.BackColor = System.Drawing.Color.White
        Me.lblN30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN30.Location = New System.Drawing.Point(639, 264)
        Me.lblN30.Name = "lblN30"
        Me.lblN30.Size = New System.Drawing.Size(86, 63)
        Me.lblN30.TabIndex = 60
        Me.lblN30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNode
        '
        Me.txtNode.BackColor = System.Drawing.SystemColors.Info
        Me.txtNode.Location = New System.Drawing.Point(809, 414)
        Me.txtNode.Multiline = True
        Me.txtNode.Name = "txtNode"
        Me.txtNode.ReadOnly = True
        Me.txtNode.Size = New System.Drawing.Size(172, 99)
        Me.txtNode.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(806, 396)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Selected Node:"
        '
        'txtError
        '
        Me.txtError.Location = New System.Drawing.Point(657, 384)
        Me.txtError.Name = "txtError"
        Me.txtError.Size = New System.Drawing.Size(112, 20)
        Me.txtError.TabIndex = 66
        Me.txtError.Text = "0.0000001"
        Me.txtError.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtError, "Error Max Limit")
        '
        'lblError
        '
        Me.lblError.BackColor = System.Drawing.Color.Transparent
        Me.lblError.Location = New System.Drawing.Point(677, 407)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(75, 23)
        Me.lblError.TabIndex = 67
        Me.lblError.Text = "0"
        Me.lblError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblError, "Iterations")
        '
        'frmSOM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.ClusterSOM.My.Resources.Resources.bg_skyblue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(993, 529)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.txtError)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNode)
        Me.Controls.Add(Me.lblN33)
        Me.Controls.Add(Me.lblN32)
        Me.Controls.Add(Me.lblN31)
        Me.Controls.Add(Me.lblN30)
        Me.Controls.Add(Me.lblN23)
        Me.Controls.Add(Me.lblN22)
        Me.Controls.Add(Me.lblN21)
        Me.Controls.Add(Me.lblN20)
        Me.Controls.Add(Me.lblN13)
        Me.Controls.Add(Me.lblN12)
        Me.Controls.Add(Me.lblN11)
        Me.Controls.Add(Me.lblN10)
        Me.Controls.Add(Me.lblN03)
        Me.Controls.Add(Me.lblN02)
        Me.Controls.Add(Me.lblN01)
        Me.Controls.Add(Me.lblN00)
        Me.Controls.Add(Me.lvwNorm)
        Me.Controls.Add(Me.lvwData)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cboMap)
        Me.Controls.Add(Me.lblIteration)
        Me.Controls.Add(Me.chkWinner)
        Me.Controls.Add(Me.btnPredict)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.btnTrain)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnInitialize)
        Me.Controls.Add(Me.btnNorm)
        Me.Controls.Add(Me.btnLoadData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmSOM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Self Organizing Map"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnLoadData As System.Windows.Forms.Button
    Friend WithEvents btnNorm As System.Windows.Forms.Button
    Friend WithEvents btnInitialize As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnTrain As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPredict As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkWinner As System.Windows.Forms.CheckBox
    Friend WithEvents lblIteration As System.Windows.Forms.Label
    Friend WithEvents ofdMain As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cboMap As System.Windows.Forms.ComboBox
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents lvwData As System.Windows.Forms.ListView
    Friend WithEvents lvwNorm As System.Windows.Forms.ListView
    Friend WithEvents lblN00 As System.Windows.Forms.Label
    Friend WithEvents lblN01 As System.Windows.Forms.Label
    Friend WithEvents lblN02 As System.Windows.Forms.Label
    Friend WithEvents lblN03 As System.Windows.Forms.Label
    Friend WithEvents lblN13 As System.Windows.Forms.Label
    Friend WithEvents lblN12 As System.Windows.Forms.Label
    Friend WithEvents lblN11 As System.Windows.Forms.Label
    Friend WithEvents lblN10 As System.Windows.Forms.Label
    Friend WithEvents lblN23 As System.Windows.Forms.Label
    Friend WithEvents lblN22 As System.Windows.Forms.Label
    Friend WithEvents lblN21 As System.Windows.Forms.Label
    Friend WithEvents lblN20 As System.Windows.Forms.Label
    Friend WithEvents lblN33 As System.Windows.Forms.Label
    Friend WithEvents lblN32 As System.Windows.Forms.Label
    Friend WithEvents lblN31 As System.Windows.Forms.Label
    Friend WithEvents lblN30 As System.Windows.Forms.Label
    Friend WithEvents txtNode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtError As System.Windows.Forms.TextBox
    Friend WithEvents lblError As System.Windows.Forms.Label

End Class

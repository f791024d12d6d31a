<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.grpSelect = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbNormal = New System.Windows.Forms.RadioButton()
        Me.rbVS = New System.Windows.Forms.RadioButton()
        Me.rbP2 = New System.Windows.Forms.RadioButton()
        Me.rbP1 = New System.Windows.Forms.RadioButton()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblpath = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.grpSelect.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.SuspendLayout
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnBrowse.BackColor = System.Drawing.Color.Transparent
        Me.btnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBrowse.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnBrowse.Location = New System.Drawing.Point(256, 12)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(98, 22)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.TabStop = false
        Me.btnBrowse.Text = "Browse Mugen"
        Me.btnBrowse.UseVisualStyleBackColor = false
        '
        'grpSelect
        '
        Me.grpSelect.BackColor = System.Drawing.Color.Transparent
        Me.grpSelect.Controls.Add(Me.Panel1)
        Me.grpSelect.Controls.Add(Me.lblInfo)
        Me.grpSelect.Controls.Add(Me.btnPlay)
        Me.grpSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grpSelect.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.grpSelect.Location = New System.Drawing.Point(12, 44)
        Me.grpSelect.Name = "grpSelect"
        Me.grpSelect.Size = New System.Drawing.Size(342, 160)
        Me.grpSelect.TabIndex = 4
        Me.grpSelect.TabStop = false
        Me.grpSelect.Text = "Select Game Mode"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbNormal)
        Me.Panel1.Controls.Add(Me.rbVS)
        Me.Panel1.Controls.Add(Me.rbP2)
        Me.Panel1.Controls.Add(Me.rbP1)
        Me.Panel1.Location = New System.Drawing.Point(26, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(119, 111)
        Me.Panel1.TabIndex = 36
        '
        'rbNormal
        '
        Me.rbNormal.AutoSize = true
        Me.rbNormal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbNormal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rbNormal.Location = New System.Drawing.Point(14, 78)
        Me.rbNormal.Name = "rbNormal"
        Me.rbNormal.Size = New System.Drawing.Size(90, 17)
        Me.rbNormal.TabIndex = 33
        Me.rbNormal.TabStop = true
        Me.rbNormal.Text = "Normal Mode"
        Me.rbNormal.UseVisualStyleBackColor = true
        '
        'rbVS
        '
        Me.rbVS.AutoSize = true
        Me.rbVS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbVS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rbVS.Location = New System.Drawing.Point(14, 55)
        Me.rbVS.Name = "rbVS"
        Me.rbVS.Size = New System.Drawing.Size(89, 17)
        Me.rbVS.TabIndex = 32
        Me.rbVS.TabStop = true
        Me.rbVS.Text = "Versus Mode"
        Me.rbVS.UseVisualStyleBackColor = true
        '
        'rbP2
        '
        Me.rbP2.AutoSize = true
        Me.rbP2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rbP2.Location = New System.Drawing.Point(14, 32)
        Me.rbP2.Name = "rbP2"
        Me.rbP2.Size = New System.Drawing.Size(65, 17)
        Me.rbP2.TabIndex = 31
        Me.rbP2.TabStop = true
        Me.rbP2.Text = "Player 2"
        Me.rbP2.UseVisualStyleBackColor = true
        '
        'rbP1
        '
        Me.rbP1.AutoSize = true
        Me.rbP1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rbP1.Location = New System.Drawing.Point(15, 9)
        Me.rbP1.Name = "rbP1"
        Me.rbP1.Size = New System.Drawing.Size(65, 17)
        Me.rbP1.TabIndex = 30
        Me.rbP1.TabStop = true
        Me.rbP1.Text = "Player 1"
        Me.rbP1.UseVisualStyleBackColor = true
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInfo.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lblInfo.Location = New System.Drawing.Point(22, 138)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(302, 19)
        Me.lblInfo.TabIndex = 35
        Me.lblInfo.Text = "Soltetro Obteria game"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPlay
        '
        Me.btnPlay.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPlay.BackColor = System.Drawing.SystemColors.GrayText
        Me.btnPlay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnPlay.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnPlay.Location = New System.Drawing.Point(209, 33)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(113, 79)
        Me.btnPlay.TabIndex = 0
        Me.btnPlay.TabStop = false
        Me.btnPlay.Text = "&PLAY"
        Me.btnPlay.UseVisualStyleBackColor = false
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LightSalmon
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label1.Location = New System.Drawing.Point(319, 208)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "BrineTix"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblpath
        '
        Me.lblpath.AutoSize = true
        Me.lblpath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblpath.ForeColor = System.Drawing.Color.Silver
        Me.lblpath.Location = New System.Drawing.Point(9, 15)
        Me.lblpath.Name = "lblpath"
        Me.lblpath.Size = New System.Drawing.Size(63, 16)
        Me.lblpath.TabIndex = 14
        Me.lblpath.Text = "BrineTix"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnBrowse
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = true
        Me.AutoSize = true
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(366, 222)
        Me.Controls.Add(Me.lblpath)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.grpSelect)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.Name = "frmMain"
        Me.Opacity = 0.98R
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mugen AI v1.0"
        Me.grpSelect.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents grpSelect As System.Windows.Forms.GroupBox
    Friend WithEvents rbNormal As System.Windows.Forms.RadioButton
    Friend WithEvents rbVS As System.Windows.Forms.RadioButton
    Friend WithEvents rbP2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblpath As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class

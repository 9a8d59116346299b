<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgression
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgression))
        Me.lblVI = New System.Windows.Forms.Label
        Me.lblWith = New System.Windows.Forms.Label
        Me.lblElements = New System.Windows.Forms.Label
        Me.chkFleshler = New System.Windows.Forms.CheckBox
        Me.chkCatania = New System.Windows.Forms.CheckBox
        Me.grpFleshler = New System.Windows.Forms.GroupBox
        Me.txtFeH = New System.Windows.Forms.TextBox
        Me.grpCatania = New System.Windows.Forms.GroupBox
        Me.txtCeR = New System.Windows.Forms.TextBox
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdClean = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.mtxtVI = New System.Windows.Forms.MaskedTextBox
        Me.mtxtElements = New System.Windows.Forms.MaskedTextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.grpFleshler.SuspendLayout()
        Me.grpCatania.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVI
        '
        Me.lblVI.AutoSize = True
        Me.lblVI.Location = New System.Drawing.Point(23, 18)
        Me.lblVI.Name = "lblVI"
        Me.lblVI.Size = New System.Drawing.Size(26, 13)
        Me.lblVI.TabIndex = 0
        Me.lblVI.Text = "VI ="
        '
        'lblWith
        '
        Me.lblWith.AutoSize = True
        Me.lblWith.Location = New System.Drawing.Point(89, 18)
        Me.lblWith.Name = "lblWith"
        Me.lblWith.Size = New System.Drawing.Size(26, 13)
        Me.lblWith.TabIndex = 1
        Me.lblWith.Text = "with"
        '
        'lblElements
        '
        Me.lblElements.AutoSize = True
        Me.lblElements.Location = New System.Drawing.Point(148, 18)
        Me.lblElements.Name = "lblElements"
        Me.lblElements.Size = New System.Drawing.Size(49, 13)
        Me.lblElements.TabIndex = 2
        Me.lblElements.Text = "elements"
        '
        'chkFleshler
        '
        Me.chkFleshler.AutoSize = True
        Me.chkFleshler.Checked = True
        Me.chkFleshler.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFleshler.Location = New System.Drawing.Point(32, 45)
        Me.chkFleshler.Name = "chkFleshler"
        Me.chkFleshler.Size = New System.Drawing.Size(173, 17)
        Me.chkFleshler.TabIndex = 2
        Me.chkFleshler.Text = "Fleshler and &Hoffman (F and H)"
        Me.chkFleshler.UseVisualStyleBackColor = True
        '
        'chkCatania
        '
        Me.chkCatania.AutoSize = True
        Me.chkCatania.Checked = True
        Me.chkCatania.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCatania.Location = New System.Drawing.Point(32, 68)
        Me.chkCatania.Name = "chkCatania"
        Me.chkCatania.Size = New System.Drawing.Size(181, 17)
        Me.chkCatania.TabIndex = 3
        Me.chkCatania.Text = "Catania and &Reynolds (C and R) "
        Me.chkCatania.UseVisualStyleBackColor = True
        '
        'grpFleshler
        '
        Me.grpFleshler.Controls.Add(Me.txtFeH)
        Me.grpFleshler.Location = New System.Drawing.Point(43, 100)
        Me.grpFleshler.Name = "grpFleshler"
        Me.grpFleshler.Size = New System.Drawing.Size(66, 373)
        Me.grpFleshler.TabIndex = 7
        Me.grpFleshler.TabStop = False
        Me.grpFleshler.Text = "F and H"
        '
        'txtFeH
        '
        Me.txtFeH.Enabled = False
        Me.txtFeH.Location = New System.Drawing.Point(4, 16)
        Me.txtFeH.Multiline = True
        Me.txtFeH.Name = "txtFeH"
        Me.txtFeH.ReadOnly = True
        Me.txtFeH.Size = New System.Drawing.Size(59, 351)
        Me.txtFeH.TabIndex = 10
        Me.txtFeH.TabStop = False
        '
        'grpCatania
        '
        Me.grpCatania.Controls.Add(Me.txtCeR)
        Me.grpCatania.Location = New System.Drawing.Point(118, 100)
        Me.grpCatania.Name = "grpCatania"
        Me.grpCatania.Size = New System.Drawing.Size(66, 373)
        Me.grpCatania.TabIndex = 20
        Me.grpCatania.TabStop = False
        Me.grpCatania.Text = "C and R"
        '
        'txtCeR
        '
        Me.txtCeR.Enabled = False
        Me.txtCeR.Location = New System.Drawing.Point(5, 16)
        Me.txtCeR.Multiline = True
        Me.txtCeR.Name = "txtCeR"
        Me.txtCeR.ReadOnly = True
        Me.txtCeR.Size = New System.Drawing.Size(57, 351)
        Me.txtCeR.TabIndex = 0
        Me.txtCeR.TabStop = False
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Location = New System.Drawing.Point(151, 508)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.Size = New System.Drawing.Size(63, 23)
        Me.cmdCalculate.TabIndex = 4
        Me.cmdCalculate.Text = "&Calculate"
        Me.cmdCalculate.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(82, 508)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(63, 23)
        Me.cmdExit.TabIndex = 7
        Me.cmdExit.Text = "&Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(12, 508)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(63, 23)
        Me.cmdSave.TabIndex = 5
        Me.cmdSave.Text = "&Save As"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdClean
        '
        Me.cmdClean.Location = New System.Drawing.Point(43, 479)
        Me.cmdClean.Name = "cmdClean"
        Me.cmdClean.Size = New System.Drawing.Size(141, 23)
        Me.cmdClean.TabIndex = 6
        Me.cmdClean.Text = "Clean &Form"
        Me.cmdClean.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        '
        'mtxtVI
        '
        Me.mtxtVI.BeepOnError = True
        Me.mtxtVI.Location = New System.Drawing.Point(50, 15)
        Me.mtxtVI.Mask = "000"
        Me.mtxtVI.Name = "mtxtVI"
        Me.mtxtVI.Size = New System.Drawing.Size(25, 20)
        Me.mtxtVI.TabIndex = 0
        '
        'mtxtElements
        '
        Me.mtxtElements.BeepOnError = True
        Me.mtxtElements.Location = New System.Drawing.Point(117, 15)
        Me.mtxtElements.Mask = "000"
        Me.mtxtElements.Name = "mtxtElements"
        Me.mtxtElements.Size = New System.Drawing.Size(25, 20)
        Me.mtxtElements.TabIndex = 1
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(57, -1)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(113, 13)
        Me.LinkLabel1.TabIndex = 21
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.norbero.example"
        '
        'frmProgression
        '
        Me.ClientSize = New System.Drawing.Size(226, 543)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.mtxtElements)
        Me.Controls.Add(Me.mtxtVI)
        Me.Controls.Add(Me.cmdClean)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdCalculate)
        Me.Controls.Add(Me.grpCatania)
        Me.Controls.Add(Me.grpFleshler)
        Me.Controls.Add(Me.chkCatania)
        Me.Controls.Add(Me.chkFleshler)
        Me.Controls.Add(Me.lblElements)
        Me.Controls.Add(Me.lblWith)
        Me.Controls.Add(Me.lblVI)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmProgression"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Progression"
        Me.grpFleshler.ResumeLayout(False)
        Me.grpFleshler.PerformLayout()
        Me.grpCatania.ResumeLayout(False)
        Me.grpCatania.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVI As System.Windows.Forms.Label
    Friend WithEvents lblWith As System.Windows.Forms.Label
    Friend WithEvents lblElements As System.Windows.Forms.Label
    Friend WithEvents chkFleshler As System.Windows.Forms.CheckBox
    Friend WithEvents chkCatania As System.Windows.Forms.CheckBox
    Friend WithEvents grpFleshler As System.Windows.Forms.GroupBox
    Friend WithEvents grpCatania As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdClean As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtFeH As System.Windows.Forms.TextBox
    Friend WithEvents txtCeR As System.Windows.Forms.TextBox
    Friend WithEvents mtxtVI As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtxtElements As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class

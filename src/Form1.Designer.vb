<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.picBottomAd = New System.Windows.Forms.PictureBox()
        Me.picRightAd = New System.Windows.Forms.PictureBox()
        Me.picLeftAd = New System.Windows.Forms.PictureBox()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.txtIrresistibleOffer = New System.Windows.Forms.TextBox()
        Me.lblIrresistibleOffer = New System.Windows.Forms.Label()
        Me.txtWhatBenefits = New System.Windows.Forms.TextBox()
        Me.lblWhatBenefits = New System.Windows.Forms.Label()
        Me.txtWhatFeatures = New System.Windows.Forms.TextBox()
        Me.lblWhatFeatures = New System.Windows.Forms.Label()
        Me.txtSellingProposition = New System.Windows.Forms.TextBox()
        Me.lblSellingProposition = New System.Windows.Forms.Label()
        Me.txtWhatProblems = New System.Windows.Forms.TextBox()
        Me.lblWhatProblems = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCalculate
        '
        Me.btnCalculate.BackColor = System.Drawing.Color.LightGreen
        Me.btnCalculate.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.btnCalculate.Location = New System.Drawing.Point(300, 455)
        Me.btnCalculate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(133, 36)
        Me.btnCalculate.TabIndex = 5
        Me.btnCalculate.Text = "GENERATE"
        Me.btnCalculate.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ExampleToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1089, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.OptionsToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExampleToolStripMenuItem
        '
        Me.ExampleToolStripMenuItem.Name = "ExampleToolStripMenuItem"
        Me.ExampleToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.ExampleToolStripMenuItem.Text = "Example"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'picBottomAd
        '
        Me.picBottomAd.Location = New System.Drawing.Point(181, 545)
        Me.picBottomAd.Name = "picBottomAd"
        Me.picBottomAd.Size = New System.Drawing.Size(728, 90)
        Me.picBottomAd.TabIndex = 438
        Me.picBottomAd.TabStop = False
        '
        'picRightAd
        '
        Me.picRightAd.Location = New System.Drawing.Point(919, 35)
        Me.picRightAd.Name = "picRightAd"
        Me.picRightAd.Size = New System.Drawing.Size(160, 600)
        Me.picRightAd.TabIndex = 439
        Me.picRightAd.TabStop = False
        '
        'picLeftAd
        '
        Me.picLeftAd.Location = New System.Drawing.Point(11, 35)
        Me.picLeftAd.Name = "picLeftAd"
        Me.picLeftAd.Size = New System.Drawing.Size(160, 600)
        Me.picLeftAd.TabIndex = 440
        Me.picLeftAd.TabStop = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtIrresistibleOffer)
        Me.pnlMain.Controls.Add(Me.lblIrresistibleOffer)
        Me.pnlMain.Controls.Add(Me.txtWhatBenefits)
        Me.pnlMain.Controls.Add(Me.lblWhatBenefits)
        Me.pnlMain.Controls.Add(Me.txtWhatFeatures)
        Me.pnlMain.Controls.Add(Me.lblWhatFeatures)
        Me.pnlMain.Controls.Add(Me.txtSellingProposition)
        Me.pnlMain.Controls.Add(Me.lblSellingProposition)
        Me.pnlMain.Controls.Add(Me.txtWhatProblems)
        Me.pnlMain.Controls.Add(Me.lblWhatProblems)
        Me.pnlMain.Controls.Add(Me.btnCalculate)
        Me.pnlMain.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlMain.Location = New System.Drawing.Point(181, 34)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(728, 510)
        Me.pnlMain.TabIndex = 441
        '
        'txtIrresistibleOffer
        '
        Me.txtIrresistibleOffer.Location = New System.Drawing.Point(49, 379)
        Me.txtIrresistibleOffer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtIrresistibleOffer.Multiline = True
        Me.txtIrresistibleOffer.Name = "txtIrresistibleOffer"
        Me.txtIrresistibleOffer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIrresistibleOffer.Size = New System.Drawing.Size(633, 58)
        Me.txtIrresistibleOffer.TabIndex = 4
        '
        'lblIrresistibleOffer
        '
        Me.lblIrresistibleOffer.AutoSize = True
        Me.lblIrresistibleOffer.Location = New System.Drawing.Point(46, 358)
        Me.lblIrresistibleOffer.Name = "lblIrresistibleOffer"
        Me.lblIrresistibleOffer.Size = New System.Drawing.Size(201, 17)
        Me.lblIrresistibleOffer.TabIndex = 27
        Me.lblIrresistibleOffer.Text = "What is your irresistible offer?"
        '
        'txtWhatBenefits
        '
        Me.txtWhatBenefits.Location = New System.Drawing.Point(49, 293)
        Me.txtWhatBenefits.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWhatBenefits.Multiline = True
        Me.txtWhatBenefits.Name = "txtWhatBenefits"
        Me.txtWhatBenefits.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWhatBenefits.Size = New System.Drawing.Size(633, 58)
        Me.txtWhatBenefits.TabIndex = 3
        '
        'lblWhatBenefits
        '
        Me.lblWhatBenefits.AutoSize = True
        Me.lblWhatBenefits.Location = New System.Drawing.Point(46, 272)
        Me.lblWhatBenefits.Name = "lblWhatBenefits"
        Me.lblWhatBenefits.Size = New System.Drawing.Size(256, 17)
        Me.lblWhatBenefits.TabIndex = 25
        Me.lblWhatBenefits.Text = "What are the benefits of your product?"
        '
        'txtWhatFeatures
        '
        Me.txtWhatFeatures.Location = New System.Drawing.Point(49, 207)
        Me.txtWhatFeatures.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWhatFeatures.Multiline = True
        Me.txtWhatFeatures.Name = "txtWhatFeatures"
        Me.txtWhatFeatures.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWhatFeatures.Size = New System.Drawing.Size(633, 58)
        Me.txtWhatFeatures.TabIndex = 2
        '
        'lblWhatFeatures
        '
        Me.lblWhatFeatures.AutoSize = True
        Me.lblWhatFeatures.Location = New System.Drawing.Point(46, 186)
        Me.lblWhatFeatures.Name = "lblWhatFeatures"
        Me.lblWhatFeatures.Size = New System.Drawing.Size(258, 17)
        Me.lblWhatFeatures.TabIndex = 23
        Me.lblWhatFeatures.Text = "What are the features of your product?"
        '
        'txtSellingProposition
        '
        Me.txtSellingProposition.Location = New System.Drawing.Point(49, 121)
        Me.txtSellingProposition.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSellingProposition.Multiline = True
        Me.txtSellingProposition.Name = "txtSellingProposition"
        Me.txtSellingProposition.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSellingProposition.Size = New System.Drawing.Size(633, 58)
        Me.txtSellingProposition.TabIndex = 1
        '
        'lblSellingProposition
        '
        Me.lblSellingProposition.AutoSize = True
        Me.lblSellingProposition.Location = New System.Drawing.Point(46, 100)
        Me.lblSellingProposition.Name = "lblSellingProposition"
        Me.lblSellingProposition.Size = New System.Drawing.Size(265, 17)
        Me.lblSellingProposition.TabIndex = 21
        Me.lblSellingProposition.Text = "What is your unique selling proposition?"
        '
        'txtWhatProblems
        '
        Me.txtWhatProblems.Location = New System.Drawing.Point(49, 35)
        Me.txtWhatProblems.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWhatProblems.Multiline = True
        Me.txtWhatProblems.Name = "txtWhatProblems"
        Me.txtWhatProblems.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWhatProblems.Size = New System.Drawing.Size(633, 58)
        Me.txtWhatProblems.TabIndex = 0
        '
        'lblWhatProblems
        '
        Me.lblWhatProblems.AutoSize = True
        Me.lblWhatProblems.Location = New System.Drawing.Point(46, 14)
        Me.lblWhatProblems.Name = "lblWhatProblems"
        Me.lblWhatProblems.Size = New System.Drawing.Size(275, 17)
        Me.lblWhatProblems.TabIndex = 19
        Me.lblWhatProblems.Text = "What problems does your product solve?"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1089, 645)
        Me.Controls.Add(Me.picLeftAd)
        Me.Controls.Add(Me.picRightAd)
        Me.Controls.Add(Me.picBottomAd)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Planner"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnCalculate As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents picBottomAd As PictureBox
    Friend WithEvents picRightAd As PictureBox
    Friend WithEvents picLeftAd As PictureBox
    Friend WithEvents pnlMain As Panel
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents txtWhatProblems As TextBox
    Friend WithEvents lblWhatProblems As Label
    Friend WithEvents txtIrresistibleOffer As TextBox
    Friend WithEvents lblIrresistibleOffer As Label
    Friend WithEvents txtWhatBenefits As TextBox
    Friend WithEvents lblWhatBenefits As Label
    Friend WithEvents txtWhatFeatures As TextBox
    Friend WithEvents lblWhatFeatures As Label
    Friend WithEvents txtSellingProposition As TextBox
    Friend WithEvents lblSellingProposition As Label
    Friend WithEvents ExampleToolStripMenuItem As ToolStripMenuItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class scratch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(scratch))
        Me.but01 = New System.Windows.Forms.TextBox()
        Me.but02 = New System.Windows.Forms.TextBox()
        Me.but03 = New System.Windows.Forms.TextBox()
        Me.but04 = New System.Windows.Forms.TextBox()
        Me.but05 = New System.Windows.Forms.TextBox()
        Me.but06 = New System.Windows.Forms.TextBox()
        Me.but07 = New System.Windows.Forms.TextBox()
        Me.but08 = New System.Windows.Forms.TextBox()
        Me.but09 = New System.Windows.Forms.TextBox()
        Me.but10 = New System.Windows.Forms.TextBox()
        Me.txt01 = New System.Windows.Forms.TextBox()
        Me.txt02 = New System.Windows.Forms.TextBox()
        Me.txt03 = New System.Windows.Forms.TextBox()
        Me.txt04 = New System.Windows.Forms.TextBox()
        Me.txt05 = New System.Windows.Forms.TextBox()
        Me.txt06 = New System.Windows.Forms.TextBox()
        Me.txt07 = New System.Windows.Forms.TextBox()
        Me.txt08 = New System.Windows.Forms.TextBox()
        Me.txt09 = New System.Windows.Forms.TextBox()
        Me.txt10 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.butedit = New System.Windows.Forms.Button()
        Me.butrun = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FIleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDisplayedDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsStartupFilerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllTextBoxesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramLocationToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'but01
        '
        Me.but01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but01.Location = New System.Drawing.Point(12, 122)
        Me.but01.Name = "but01"
        Me.but01.Size = New System.Drawing.Size(110, 26)
        Me.but01.TabIndex = 0
        '
        'but02
        '
        Me.but02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but02.Location = New System.Drawing.Point(12, 154)
        Me.but02.Name = "but02"
        Me.but02.Size = New System.Drawing.Size(110, 26)
        Me.but02.TabIndex = 1
        '
        'but03
        '
        Me.but03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but03.Location = New System.Drawing.Point(12, 186)
        Me.but03.Name = "but03"
        Me.but03.Size = New System.Drawing.Size(110, 26)
        Me.but03.TabIndex = 2
        '
        'but04
        '
        Me.but04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but04.Location = New System.Drawing.Point(12, 218)
        Me.but04.Name = "but04"
        Me.but04.Size = New System.Drawing.Size(110, 26)
        Me.but04.TabIndex = 3
        '
        'but05
        '
        Me.but05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but05.Location = New System.Drawing.Point(12, 250)
        Me.but05.Name = "but05"
        Me.but05.Size = New System.Drawing.Size(110, 26)
        Me.but05.TabIndex = 4
        '
        'but06
        '
        Me.but06.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but06.Location = New System.Drawing.Point(12, 282)
        Me.but06.Name = "but06"
        Me.but06.Size = New System.Drawing.Size(110, 26)
        Me.but06.TabIndex = 5
        '
        'but07
        '
        Me.but07.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but07.Location = New System.Drawing.Point(12, 314)
        Me.but07.Name = "but07"
        Me.but07.Size = New System.Drawing.Size(110, 26)
        Me.but07.TabIndex = 6
        '
        'but08
        '
        Me.but08.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but08.Location = New System.Drawing.Point(12, 346)
        Me.but08.Name = "but08"
        Me.but08.Size = New System.Drawing.Size(110, 26)
        Me.but08.TabIndex = 7
        '
        'but09
        '
        Me.but09.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but09.Location = New System.Drawing.Point(12, 378)
        Me.but09.Name = "but09"
        Me.but09.Size = New System.Drawing.Size(110, 26)
        Me.but09.TabIndex = 8
        '
        'but10
        '
        Me.but10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but10.Location = New System.Drawing.Point(12, 410)
        Me.but10.Name = "but10"
        Me.but10.Size = New System.Drawing.Size(110, 26)
        Me.but10.TabIndex = 9
        '
        'txt01
        '
        Me.txt01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt01.Location = New System.Drawing.Point(128, 122)
        Me.txt01.Name = "txt01"
        Me.txt01.Size = New System.Drawing.Size(650, 26)
        Me.txt01.TabIndex = 10
        '
        'txt02
        '
        Me.txt02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt02.Location = New System.Drawing.Point(128, 154)
        Me.txt02.Name = "txt02"
        Me.txt02.Size = New System.Drawing.Size(650, 26)
        Me.txt02.TabIndex = 11
        '
        'txt03
        '
        Me.txt03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt03.Location = New System.Drawing.Point(128, 186)
        Me.txt03.Name = "txt03"
        Me.txt03.Size = New System.Drawing.Size(650, 26)
        Me.txt03.TabIndex = 12
        '
        'txt04
        '
        Me.txt04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt04.Location = New System.Drawing.Point(128, 218)
        Me.txt04.Name = "txt04"
        Me.txt04.Size = New System.Drawing.Size(650, 26)
        Me.txt04.TabIndex = 13
        '
        'txt05
        '
        Me.txt05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt05.Location = New System.Drawing.Point(128, 250)
        Me.txt05.Name = "txt05"
        Me.txt05.Size = New System.Drawing.Size(650, 26)
        Me.txt05.TabIndex = 14
        '
        'txt06
        '
        Me.txt06.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt06.Location = New System.Drawing.Point(128, 282)
        Me.txt06.Name = "txt06"
        Me.txt06.Size = New System.Drawing.Size(650, 26)
        Me.txt06.TabIndex = 15
        '
        'txt07
        '
        Me.txt07.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt07.Location = New System.Drawing.Point(128, 314)
        Me.txt07.Name = "txt07"
        Me.txt07.Size = New System.Drawing.Size(650, 26)
        Me.txt07.TabIndex = 16
        '
        'txt08
        '
        Me.txt08.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt08.Location = New System.Drawing.Point(128, 346)
        Me.txt08.Name = "txt08"
        Me.txt08.Size = New System.Drawing.Size(650, 26)
        Me.txt08.TabIndex = 17
        '
        'txt09
        '
        Me.txt09.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt09.Location = New System.Drawing.Point(128, 378)
        Me.txt09.Name = "txt09"
        Me.txt09.Size = New System.Drawing.Size(650, 26)
        Me.txt09.TabIndex = 18
        '
        'txt10
        '
        Me.txt10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt10.Location = New System.Drawing.Point(128, 410)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(650, 26)
        Me.txt10.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Azure
        Me.Label1.Location = New System.Drawing.Point(30, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 29)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Scratchpad"
        '
        'butedit
        '
        Me.butedit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butedit.Location = New System.Drawing.Point(291, 64)
        Me.butedit.Name = "butedit"
        Me.butedit.Size = New System.Drawing.Size(69, 44)
        Me.butedit.TabIndex = 21
        Me.butedit.Text = "Edit"
        Me.butedit.UseVisualStyleBackColor = True
        '
        'butrun
        '
        Me.butrun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butrun.Location = New System.Drawing.Point(216, 64)
        Me.butrun.Name = "butrun"
        Me.butrun.Size = New System.Drawing.Size(69, 44)
        Me.butrun.TabIndex = 22
        Me.butrun.Text = "Run"
        Me.butrun.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(378, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(380, 16)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Edit item in long text box, with short name in small box to the left. "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(378, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(373, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Then ""run"" and click left text box to send right into to clipboard. "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(378, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 16)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "10 items possible."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FIleToolStripMenuItem, Me.EdtToolStripMenuItem, Me.UseToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 26
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FIleToolStripMenuItem
        '
        Me.FIleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadDataToolStripMenuItem, Me.SaveDisplayedDataToolStripMenuItem, Me.SaveAsStartupFilerToolStripMenuItem})
        Me.FIleToolStripMenuItem.Name = "FIleToolStripMenuItem"
        Me.FIleToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FIleToolStripMenuItem.Text = "FIle"
        '
        'LoadDataToolStripMenuItem
        '
        Me.LoadDataToolStripMenuItem.Name = "LoadDataToolStripMenuItem"
        Me.LoadDataToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.LoadDataToolStripMenuItem.Text = "Load Data"
        '
        'SaveDisplayedDataToolStripMenuItem
        '
        Me.SaveDisplayedDataToolStripMenuItem.Name = "SaveDisplayedDataToolStripMenuItem"
        Me.SaveDisplayedDataToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SaveDisplayedDataToolStripMenuItem.Text = "Save As Location Choice"
        '
        'SaveAsStartupFilerToolStripMenuItem
        '
        Me.SaveAsStartupFilerToolStripMenuItem.Name = "SaveAsStartupFilerToolStripMenuItem"
        Me.SaveAsStartupFilerToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SaveAsStartupFilerToolStripMenuItem.Text = "Save As Main Startup File"
        '
        'EdtToolStripMenuItem
        '
        Me.EdtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditDataToolStripMenuItem, Me.ClearAllTextBoxesToolStripMenuItem})
        Me.EdtToolStripMenuItem.Name = "EdtToolStripMenuItem"
        Me.EdtToolStripMenuItem.Size = New System.Drawing.Size(36, 20)
        Me.EdtToolStripMenuItem.Text = "Edt"
        '
        'EditDataToolStripMenuItem
        '
        Me.EditDataToolStripMenuItem.Name = "EditDataToolStripMenuItem"
        Me.EditDataToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.EditDataToolStripMenuItem.Text = "Edit data"
        '
        'ClearAllTextBoxesToolStripMenuItem
        '
        Me.ClearAllTextBoxesToolStripMenuItem.Name = "ClearAllTextBoxesToolStripMenuItem"
        Me.ClearAllTextBoxesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ClearAllTextBoxesToolStripMenuItem.Text = "Clear All Text Boxes"
        '
        'UseToolStripMenuItem
        '
        Me.UseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RunToolStripMenuItem})
        Me.UseToolStripMenuItem.Name = "UseToolStripMenuItem"
        Me.UseToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.UseToolStripMenuItem.Text = "Use"
        '
        'RunToolStripMenuItem
        '
        Me.RunToolStripMenuItem.Name = "RunToolStripMenuItem"
        Me.RunToolStripMenuItem.Size = New System.Drawing.Size(95, 22)
        Me.RunToolStripMenuItem.Text = "Run"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgramLocationToClipboardToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ProgramLocationToClipboardToolStripMenuItem
        '
        Me.ProgramLocationToClipboardToolStripMenuItem.Name = "ProgramLocationToClipboardToolStripMenuItem"
        Me.ProgramLocationToClipboardToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ProgramLocationToClipboardToolStripMenuItem.Text = "Program Location to Clipboard"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'scratch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Green
        Me.ClientSize = New System.Drawing.Size(800, 453)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.butrun)
        Me.Controls.Add(Me.butedit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt10)
        Me.Controls.Add(Me.txt09)
        Me.Controls.Add(Me.txt08)
        Me.Controls.Add(Me.txt07)
        Me.Controls.Add(Me.txt06)
        Me.Controls.Add(Me.txt05)
        Me.Controls.Add(Me.txt04)
        Me.Controls.Add(Me.txt03)
        Me.Controls.Add(Me.txt02)
        Me.Controls.Add(Me.txt01)
        Me.Controls.Add(Me.but10)
        Me.Controls.Add(Me.but09)
        Me.Controls.Add(Me.but08)
        Me.Controls.Add(Me.but07)
        Me.Controls.Add(Me.but06)
        Me.Controls.Add(Me.but05)
        Me.Controls.Add(Me.but04)
        Me.Controls.Add(Me.but03)
        Me.Controls.Add(Me.but02)
        Me.Controls.Add(Me.but01)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "scratch"
        Me.Text = "cysarex scratchpad memory."
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents but01 As TextBox
    Friend WithEvents but02 As TextBox
    Friend WithEvents but03 As TextBox
    Friend WithEvents but04 As TextBox
    Friend WithEvents but05 As TextBox
    Friend WithEvents but06 As TextBox
    Friend WithEvents but07 As TextBox
    Friend WithEvents but08 As TextBox
    Friend WithEvents but09 As TextBox
    Friend WithEvents but10 As TextBox
    Friend WithEvents txt01 As TextBox
    Friend WithEvents txt02 As TextBox
    Friend WithEvents txt03 As TextBox
    Friend WithEvents txt04 As TextBox
    Friend WithEvents txt05 As TextBox
    Friend WithEvents txt06 As TextBox
    Friend WithEvents txt07 As TextBox
    Friend WithEvents txt08 As TextBox
    Friend WithEvents txt09 As TextBox
    Friend WithEvents txt10 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents butedit As Button
    Friend WithEvents butrun As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FIleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoadDataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveDisplayedDataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EdtToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditDataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RunToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ProgramLocationToClipboardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveAsStartupFilerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClearAllTextBoxesToolStripMenuItem As ToolStripMenuItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.StopBut = New DevExpress.XtraEditors.SimpleButton()
        Me.StartBut = New DevExpress.XtraEditors.SimpleButton()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.ResetBut = New DevExpress.XtraEditors.SimpleButton()
        Me.LapBut = New DevExpress.XtraEditors.SimpleButton()
        Me.StartStopBut = New DevExpress.XtraEditors.SimpleButton()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.TimeLabel2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(302, 292)
        Me.XtraTabControl1.TabIndex = 9
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage2, Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.StopBut)
        Me.XtraTabPage1.Controls.Add(Me.StartBut)
        Me.XtraTabPage1.Controls.Add(Me.ListBox1)
        Me.XtraTabPage1.Controls.Add(Me.TimeLabel)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(300, 265)
        Me.XtraTabPage1.Text = "Layout 2"
        '
        'StopBut
        '
        Me.StopBut.AllowFocus = False
        Me.StopBut.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopBut.Appearance.Options.UseFont = True
        Me.StopBut.Location = New System.Drawing.Point(75, 85)
        Me.StopBut.Name = "StopBut"
        Me.StopBut.Size = New System.Drawing.Size(155, 33)
        Me.StopBut.TabIndex = 11
        Me.StopBut.Text = "Stop / Reset"
        '
        'StartBut
        '
        Me.StartBut.AllowFocus = False
        Me.StartBut.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartBut.Appearance.Options.UseFont = True
        Me.StartBut.Location = New System.Drawing.Point(75, 46)
        Me.StartBut.Name = "StartBut"
        Me.StartBut.Size = New System.Drawing.Size(155, 33)
        Me.StartBut.TabIndex = 12
        Me.StartBut.Text = "Start / Lap"
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.Silver
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 21
        Me.ListBox1.Location = New System.Drawing.Point(11, 124)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(276, 126)
        Me.ListBox1.TabIndex = 10
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSize = True
        Me.TimeLabel.BackColor = System.Drawing.Color.Transparent
        Me.TimeLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLabel.ForeColor = System.Drawing.Color.Azure
        Me.TimeLabel.Location = New System.Drawing.Point(104, 22)
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeLabel.Size = New System.Drawing.Size(100, 21)
        Me.TimeLabel.TabIndex = 9
        Me.TimeLabel.Text = "00:00:00:000"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.ResetBut)
        Me.XtraTabPage2.Controls.Add(Me.LapBut)
        Me.XtraTabPage2.Controls.Add(Me.StartStopBut)
        Me.XtraTabPage2.Controls.Add(Me.ListBox2)
        Me.XtraTabPage2.Controls.Add(Me.TimeLabel2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(300, 265)
        Me.XtraTabPage2.Text = "Layout 1"
        '
        'ResetBut
        '
        Me.ResetBut.AllowFocus = False
        Me.ResetBut.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetBut.Appearance.Options.UseFont = True
        Me.ResetBut.Location = New System.Drawing.Point(156, 85)
        Me.ResetBut.Name = "ResetBut"
        Me.ResetBut.Size = New System.Drawing.Size(74, 33)
        Me.ResetBut.TabIndex = 15
        Me.ResetBut.Text = "Reset"
        '
        'LapBut
        '
        Me.LapBut.AllowFocus = False
        Me.LapBut.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LapBut.Appearance.Options.UseFont = True
        Me.LapBut.Location = New System.Drawing.Point(75, 85)
        Me.LapBut.Name = "LapBut"
        Me.LapBut.Size = New System.Drawing.Size(75, 33)
        Me.LapBut.TabIndex = 15
        Me.LapBut.Text = "Lap"
        '
        'StartStopBut
        '
        Me.StartStopBut.AllowFocus = False
        Me.StartStopBut.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartStopBut.Appearance.Options.UseFont = True
        Me.StartStopBut.Location = New System.Drawing.Point(75, 46)
        Me.StartStopBut.Name = "StartStopBut"
        Me.StartStopBut.Size = New System.Drawing.Size(155, 33)
        Me.StartStopBut.TabIndex = 16
        Me.StartStopBut.Text = "Start / Stop"
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.Silver
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 21
        Me.ListBox2.Location = New System.Drawing.Point(11, 124)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(276, 126)
        Me.ListBox2.TabIndex = 14
        '
        'TimeLabel2
        '
        Me.TimeLabel2.AutoSize = True
        Me.TimeLabel2.BackColor = System.Drawing.Color.Transparent
        Me.TimeLabel2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLabel2.ForeColor = System.Drawing.Color.Azure
        Me.TimeLabel2.Location = New System.Drawing.Point(104, 22)
        Me.TimeLabel2.Name = "TimeLabel2"
        Me.TimeLabel2.Size = New System.Drawing.Size(100, 21)
        Me.TimeLabel2.TabIndex = 13
        Me.TimeLabel2.Text = "00:00:00:000"
        '
        'Timer1
        '
        '
        'Form1
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.ClientSize = New System.Drawing.Size(302, 292)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Rich Stopwatch"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents StopBut As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartBut As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LapBut As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartStopBut As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents TimeLabel2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ResetBut As DevExpress.XtraEditors.SimpleButton

End Class

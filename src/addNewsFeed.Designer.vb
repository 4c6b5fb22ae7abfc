Partial Public Class addNewsFeed
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents tAddURL As System.Windows.Forms.TextBox
    Friend WithEvents lAddNewsName As System.Windows.Forms.Label
    Friend WithEvents lURL As System.Windows.Forms.Label
    Friend WithEvents lNewsName As System.Windows.Forms.Label
    Friend WithEvents lSeconds As System.Windows.Forms.Label
    Friend WithEvents lMinute As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bAddNews As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tAddNewsName As System.Windows.Forms.TextBox
    Friend WithEvents ckAddGlobalNews As System.Windows.Forms.CheckBox
    Friend WithEvents spAddRotateItem As System.Windows.Forms.NumericUpDown
    Friend WithEvents spAddUpdateInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckAddRotateFeeds As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tAddURL = New System.Windows.Forms.TextBox
        Me.tAddNewsName = New System.Windows.Forms.TextBox
        Me.lNewsName = New System.Windows.Forms.Label
        Me.lSeconds = New System.Windows.Forms.Label
        Me.lMinute = New System.Windows.Forms.Label
        Me.spAddRotateItem = New System.Windows.Forms.NumericUpDown
        Me.spAddUpdateInterval = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ckAddRotateFeeds = New System.Windows.Forms.CheckBox
        Me.ckAddGlobalNews = New System.Windows.Forms.CheckBox
        Me.bAddNews = New System.Windows.Forms.Button
        Me.lURL = New System.Windows.Forms.Label
        Me.lAddNewsName = New System.Windows.Forms.Label
        CType(Me.spAddRotateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spAddUpdateInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tAddURL
        '
        Me.tAddURL.Location = New System.Drawing.Point(48, 32)
        Me.tAddURL.Name = "tAddURL"
        Me.tAddURL.Size = New System.Drawing.Size(256, 20)
        Me.tAddURL.TabIndex = 26
        Me.tAddURL.Text = ""
        '
        'tAddNewsName
        '
        Me.tAddNewsName.Location = New System.Drawing.Point(48, 8)
        Me.tAddNewsName.Name = "tAddNewsName"
        Me.tAddNewsName.Size = New System.Drawing.Size(256, 20)
        Me.tAddNewsName.TabIndex = 25
        Me.tAddNewsName.Text = ""
        '
        'lNewsName
        '
        Me.lNewsName.Location = New System.Drawing.Point(-74, 97)
        Me.lNewsName.Name = "lNewsName"
        Me.lNewsName.Size = New System.Drawing.Size(40, 20)
        Me.lNewsName.TabIndex = 24
        Me.lNewsName.Text = "Name:"
        Me.lNewsName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lSeconds
        '
        Me.lSeconds.Location = New System.Drawing.Point(256, 80)
        Me.lSeconds.Name = "lSeconds"
        Me.lSeconds.Size = New System.Drawing.Size(48, 20)
        Me.lSeconds.TabIndex = 23
        Me.lSeconds.Text = "Seconds"
        Me.lSeconds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lMinute
        '
        Me.lMinute.Location = New System.Drawing.Point(256, 56)
        Me.lMinute.Name = "lMinute"
        Me.lMinute.Size = New System.Drawing.Size(48, 20)
        Me.lMinute.TabIndex = 22
        Me.lMinute.Text = "Minutes"
        Me.lMinute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'spAddRotateItem
        '
        Me.spAddRotateItem.Location = New System.Drawing.Point(208, 80)
        Me.spAddRotateItem.Name = "spAddRotateItem"
        Me.spAddRotateItem.Size = New System.Drawing.Size(48, 20)
        Me.spAddRotateItem.TabIndex = 21
        '
        'spAddUpdateInterval
        '
        Me.spAddUpdateInterval.Location = New System.Drawing.Point(208, 56)
        Me.spAddUpdateInterval.Name = "spAddUpdateInterval"
        Me.spAddUpdateInterval.Size = New System.Drawing.Size(48, 20)
        Me.spAddUpdateInterval.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(136, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 20)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Rotate Item:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(120, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Update Interval:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckAddRotateFeeds
        '
        Me.ckAddRotateFeeds.Location = New System.Drawing.Point(8, 80)
        Me.ckAddRotateFeeds.Name = "ckAddRotateFeeds"
        Me.ckAddRotateFeeds.Size = New System.Drawing.Size(96, 24)
        Me.ckAddRotateFeeds.TabIndex = 17
        Me.ckAddRotateFeeds.Text = "Rotate Feeds"
        '
        'ckAddGlobalNews
        '
        Me.ckAddGlobalNews.Location = New System.Drawing.Point(8, 56)
        Me.ckAddGlobalNews.Name = "ckAddGlobalNews"
        Me.ckAddGlobalNews.Size = New System.Drawing.Size(56, 24)
        Me.ckAddGlobalNews.TabIndex = 16
        Me.ckAddGlobalNews.Text = "Global"
        '
        'bAddNews
        '
        Me.bAddNews.Location = New System.Drawing.Point(112, 112)
        Me.bAddNews.Name = "bAddNews"
        Me.bAddNews.Size = New System.Drawing.Size(88, 23)
        Me.bAddNews.TabIndex = 15
        Me.bAddNews.Text = "Add Newsfeed"
        '
        'lURL
        '
        Me.lURL.Location = New System.Drawing.Point(8, 32)
        Me.lURL.Name = "lURL"
        Me.lURL.Size = New System.Drawing.Size(40, 20)
        Me.lURL.TabIndex = 28
        Me.lURL.Text = "URL:"
        Me.lURL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lAddNewsName
        '
        Me.lAddNewsName.Location = New System.Drawing.Point(8, 8)
        Me.lAddNewsName.Name = "lAddNewsName"
        Me.lAddNewsName.Size = New System.Drawing.Size(40, 20)
        Me.lAddNewsName.TabIndex = 27
        Me.lAddNewsName.Text = "Name:"
        Me.lAddNewsName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'addNewsFeed
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(320, 142)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lURL, Me.lAddNewsName, Me.tAddURL, Me.tAddNewsName, Me.lNewsName, Me.lSeconds, Me.lMinute, Me.spAddRotateItem, Me.spAddUpdateInterval, Me.Label2, Me.Label1, Me.ckAddRotateFeeds, Me.ckAddGlobalNews, Me.bAddNews})
        Me.Name = "addNewsFeed"
        Me.Text = "Create Newsfeed"
        CType(Me.spAddRotateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spAddUpdateInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

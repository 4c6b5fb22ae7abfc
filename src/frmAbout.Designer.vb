Partial Public Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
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
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents pbIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
        Me.pbIcon = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'pbIcon
        '
        Me.pbIcon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbIcon.Image = CType(resources.GetObject("pbIcon.Image"), System.Drawing.Bitmap)
        Me.pbIcon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pbIcon.Location = New System.Drawing.Point(8, 16)
        Me.pbIcon.Name = "pbIcon"
        Me.pbIcon.Size = New System.Drawing.Size(56, 56)
        Me.pbIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbIcon.TabIndex = 0
        Me.pbIcon.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle.Location = New System.Drawing.Point(72, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(232, 23)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Application Title"
        '
        'lblDescription
        '
        Me.lblDescription.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDescription.Location = New System.Drawing.Point(72, 32)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(272, 16)
        Me.lblDescription.TabIndex = 3
        Me.lblDescription.Text = "Application Description"
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(128, 336)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 80)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(352, 248)
        Me.RichTextBox1.TabIndex = 5
        Me.RichTextBox1.Text = "-special thanks" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "DashWriter for writing such a kick-ass dash." & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(9) & "ListKeeper for creating the MXM XML string" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "bible.  I stole heavily from it." & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(9) & "SkinSmith for his creation, Myxlite." & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "TestPilot for testing and providing feedback" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" _
            & "-disclaimer" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "You're using this at your own risk. I will not be" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "held accountable if this produces results less" _
            & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "than desirable." & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "If you find a bug or think of something that will" & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(9) & "make this application better, please PM me " & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "(torrevik) at forums.xbox-scene.com or post" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "a message in the" _
            & " forums with renroRex somewhere in" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "the title and I'll get back to you." & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "See below for known issues." & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "Before doing anything you'll regret, backup whatever" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "it is you'll be working on." & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" _
            & "-What is it?" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "tordaNo is a utility to help you modify the" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "MXM.XML file that MXM uses to run.  It will" & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(9) & "download the XML file from your XBox, parse it," & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "and upload it back when you're done editing." & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "Original MXM.XML" _
            & " (as found on the XBox at the" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "time of each upload) is backed up as:" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "mxm_backup.xml" & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "tordaNo works offline as well and will load" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "any MXM.XML file you may have stored on" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "your hard drive (File" _
            & " -> Load MXM.XML (Local))" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "NOTE:" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "If you are having problems connecting to the" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "XBOX via the FTP functions, enable the" & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(9) & """Output debug.txt"" check box in" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "FTP -> Settings.  This will output debug.txt" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "in the directory that the application is" & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(9) & "launched from and will catalog the steps" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "that the application tried to take when" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "connecting to the" _
            & " XBox." & Microsoft.VisualBasic.ChrW(10) & "" & "--------------------------------------------------------------------------------------------" & Microsoft.VisualBasic.ChrW(10) & "" & "-known issues" & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(9) & "+ None, yet." & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" & "--------------------------------------------------------------------------------------------" & Microsoft.VisualBasic.ChrW(10) _
            & "" & "-changelog" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "1.1" & Microsoft.VisualBasic.ChrW(9) & "09/07/03" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & Microsoft.VisualBasic.ChrW(9) _
            & "-Only outputs NON-default settings now" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(10) & "" & Microsoft.VisualBasic.ChrW(9) & "1.0" & Microsoft.VisualBasic.ChrW(9) & "09/06/03" & Microsoft.VisualBasic.ChrW(10) & "" _
            & Microsoft.VisualBasic.ChrW(9) & Microsoft.VisualBasic.ChrW(9) & "-First Public Release"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(354, 368)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RichTextBox1, Me.cmdOK, Me.lblDescription, Me.lblTitle, Me.pbIcon})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About ..."
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setupform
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.locationtxtbox = New System.Windows.Forms.TextBox
        Me.addbtn = New System.Windows.Forms.Button
        Me.mediafolders = New System.Windows.Forms.ListBox
        Me.removebtn = New System.Windows.Forms.Button
        Me.createbtn = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.scrolltxtbox = New System.Windows.Forms.CheckBox
        Me.randtrackdurbox = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.fadepercbox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.flashpercbox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.talkoverbox = New System.Windows.Forms.TextBox
        Me.okbtn = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Media Folder Location"
        '
        'locationtxtbox
        '
        Me.locationtxtbox.Location = New System.Drawing.Point(12, 34)
        Me.locationtxtbox.Name = "locationtxtbox"
        Me.locationtxtbox.Size = New System.Drawing.Size(300, 20)
        Me.locationtxtbox.TabIndex = 0
        '
        'addbtn
        '
        Me.addbtn.Location = New System.Drawing.Point(318, 32)
        Me.addbtn.Name = "addbtn"
        Me.addbtn.Size = New System.Drawing.Size(90, 23)
        Me.addbtn.TabIndex = 1
        Me.addbtn.Text = "Add"
        Me.addbtn.UseVisualStyleBackColor = True
        '
        'mediafolders
        '
        Me.mediafolders.FormattingEnabled = True
        Me.mediafolders.Location = New System.Drawing.Point(12, 61)
        Me.mediafolders.Name = "mediafolders"
        Me.mediafolders.Size = New System.Drawing.Size(300, 108)
        Me.mediafolders.TabIndex = 2
        '
        'removebtn
        '
        Me.removebtn.Location = New System.Drawing.Point(318, 61)
        Me.removebtn.Name = "removebtn"
        Me.removebtn.Size = New System.Drawing.Size(90, 23)
        Me.removebtn.TabIndex = 3
        Me.removebtn.Text = "Remove"
        Me.removebtn.UseVisualStyleBackColor = True
        '
        'createbtn
        '
        Me.createbtn.Location = New System.Drawing.Point(318, 146)
        Me.createbtn.Name = "createbtn"
        Me.createbtn.Size = New System.Drawing.Size(90, 23)
        Me.createbtn.TabIndex = 4
        Me.createbtn.Text = "Create Media File"
        Me.createbtn.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.scrolltxtbox)
        Me.GroupBox1.Controls.Add(Me.randtrackdurbox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.fadepercbox)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.flashpercbox)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.talkoverbox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 180)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(396, 150)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'scrolltxtbox
        '
        Me.scrolltxtbox.AutoSize = True
        Me.scrolltxtbox.Checked = Global.RapidDj.My.MySettings.Default.scrolltxt
        Me.scrolltxtbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.RapidDj.My.MySettings.Default, "scrolltxt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.scrolltxtbox.Location = New System.Drawing.Point(10, 20)
        Me.scrolltxtbox.Name = "scrolltxtbox"
        Me.scrolltxtbox.TabIndex = 0
        Me.scrolltxtbox.Text = "Scroll Track Names"
        Me.scrolltxtbox.UseVisualStyleBackColor = True
        '
        'randtrackdurbox
        '
        Me.randtrackdurbox.AutoSize = True
        Me.randtrackdurbox.Checked = Global.RapidDj.My.MySettings.Default.randtrackdur
        Me.randtrackdurbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.RapidDj.My.MySettings.Default, "randtrackdur", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.randtrackdurbox.Location = New System.Drawing.Point(10, 43)
        Me.randtrackdurbox.Name = "randtrackdurbox"
        Me.randtrackdurbox.TabIndex = 1
        Me.randtrackdurbox.Text = "Read Durations Of Random Tracks"
        Me.randtrackdurbox.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Autoplay Fade At (% Played)"
        '
        'fadepercbox
        '
        Me.fadepercbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.RapidDj.My.MySettings.Default, "fadeperc", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.fadepercbox.Location = New System.Drawing.Point(250, 69)
        Me.fadepercbox.Name = "fadepercbox"
        Me.fadepercbox.Size = New System.Drawing.Size(60, 20)
        Me.fadepercbox.TabIndex = 2
        Me.fadepercbox.Text = Global.RapidDj.My.MySettings.Default.fadeperc
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Countdown Flashes At (% Played)"
        '
        'flashpercbox
        '
        Me.flashpercbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.RapidDj.My.MySettings.Default, "flashperc", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.flashpercbox.Location = New System.Drawing.Point(250, 95)
        Me.flashpercbox.Name = "flashpercbox"
        Me.flashpercbox.Size = New System.Drawing.Size(60, 20)
        Me.flashpercbox.TabIndex = 3
        Me.flashpercbox.Text = Global.RapidDj.My.MySettings.Default.flashperc
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Talkover Volume (%)"
        '
        'talkoverbox
        '
        Me.talkoverbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.RapidDj.My.MySettings.Default, "talkover", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.talkoverbox.Location = New System.Drawing.Point(250, 121)
        Me.talkoverbox.Name = "talkoverbox"
        Me.talkoverbox.Size = New System.Drawing.Size(60, 20)
        Me.talkoverbox.TabIndex = 4
        Me.talkoverbox.Text = Global.RapidDj.My.MySettings.Default.talkover
        '
        'okbtn
        '
        Me.okbtn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.okbtn.Location = New System.Drawing.Point(318, 340)
        Me.okbtn.Name = "okbtn"
        Me.okbtn.Size = New System.Drawing.Size(90, 23)
        Me.okbtn.TabIndex = 6
        Me.okbtn.Text = "OK"
        Me.okbtn.UseVisualStyleBackColor = True
        '
        'Setupform
        '
        Me.AcceptButton = Me.okbtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 375)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.locationtxtbox)
        Me.Controls.Add(Me.addbtn)
        Me.Controls.Add(Me.mediafolders)
        Me.Controls.Add(Me.removebtn)
        Me.Controls.Add(Me.createbtn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.okbtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Setupform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents locationtxtbox As System.Windows.Forms.TextBox
    Friend WithEvents addbtn As System.Windows.Forms.Button
    Friend WithEvents mediafolders As System.Windows.Forms.ListBox
    Friend WithEvents removebtn As System.Windows.Forms.Button
    Friend WithEvents createbtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents scrolltxtbox As System.Windows.Forms.CheckBox
    Friend WithEvents randtrackdurbox As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fadepercbox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents flashpercbox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents talkoverbox As System.Windows.Forms.TextBox
    Friend WithEvents okbtn As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrackInfo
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.pathlabel = New System.Windows.Forms.Label
        Me.artistlabel = New System.Windows.Forms.Label
        Me.titlelabel = New System.Windows.Forms.Label
        Me.durationlabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "File:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Artist:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Title:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Duration:"
        '
        'pathlabel
        '
        Me.pathlabel.Location = New System.Drawing.Point(80, 12)
        Me.pathlabel.Name = "pathlabel"
        Me.pathlabel.Size = New System.Drawing.Size(380, 20)
        '
        'artistlabel
        '
        Me.artistlabel.Location = New System.Drawing.Point(80, 36)
        Me.artistlabel.Name = "artistlabel"
        Me.artistlabel.Size = New System.Drawing.Size(380, 20)
        '
        'titlelabel
        '
        Me.titlelabel.Location = New System.Drawing.Point(80, 60)
        Me.titlelabel.Name = "titlelabel"
        Me.titlelabel.Size = New System.Drawing.Size(380, 20)
        '
        'durationlabel
        '
        Me.durationlabel.Location = New System.Drawing.Point(80, 84)
        Me.durationlabel.Name = "durationlabel"
        Me.durationlabel.Size = New System.Drawing.Size(380, 20)
        '
        'TrackInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(472, 115)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pathlabel)
        Me.Controls.Add(Me.artistlabel)
        Me.Controls.Add(Me.titlelabel)
        Me.Controls.Add(Me.durationlabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "TrackInfo"
        Me.Text = "Track Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pathlabel As System.Windows.Forms.Label
    Friend WithEvents artistlabel As System.Windows.Forms.Label
    Friend WithEvents titlelabel As System.Windows.Forms.Label
    Friend WithEvents durationlabel As System.Windows.Forms.Label
End Class

' Declares the designer half of the main window: two embedded Windows Media Player controls,
' surrounded by trackbars, progress bars, labels, buttons and WinForms timers, plus form-level
' lists, a queue and a flag that serve as shared state. The constructor must run
' InitializeComponent before any of these controls are used. Dispose releases the designer's
' component container.
Imports XComponent
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this partial class attach handlers with Handles clauses, and
    ''' assigning a new control to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents vol2 As System.Windows.Forms.TrackBar
    Friend WithEvents P2CdownLabel As System.Windows.Forms.Label
    Friend WithEvents P2PosLabel As System.Windows.Forms.Label
    Friend WithEvents P2TrackDuration As System.Windows.Forms.Label
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents P2TrackLabel As System.Windows.Forms.Label
    Friend WithEvents P2Progress As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' WinForms timers raise Tick on the UI thread, so their handlers can update labels and
    ''' progress bars directly.
    ''' </summary>
    Friend WithEvents P2timer As System.Windows.Forms.Timer
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents AutoPlay As System.Windows.Forms.Timer
    Friend WithEvents LoadPlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents trackbar2 As XComponent.SliderBar.MACTrackBar
    Friend WithEvents p1perclabel As System.Windows.Forms.Label
    Friend WithEvents p2perclabel As System.Windows.Forms.Label
    Friend WithEvents trackbar5 As XComponent.SliderBar.MACTrackBar
    Friend WithEvents deck1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents deck2 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents fadeplayer As System.Windows.Forms.Timer
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents AddRandomTracksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' This state is shared by every handler of the form for its lifetime, and the list and queue
    ''' fields are created along with the form, so they are not Nothing at construction.
    ''' </summary>
    Dim searchfile As String
    Dim lstfilesfound As New List(Of String)
    Dim locationsfound As New List(Of String)
    Dim wb As String
    Dim queue As New ArrayList
    Dim queuehistory As New List(Of String)
    Dim nextdeckstarted As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no container-owned components were added, hence the check;
        ' disposing is False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths so the base Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class

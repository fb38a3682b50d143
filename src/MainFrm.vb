' Declares the designer-maintained half of the main game window: a constructor that builds the
' controls, a Dispose override that frees the component container, and the fields for every menu
' item, picture box, status strip, log list and timer the window shows. Each control field is
' declared WithEvents, so event handlers written with Handles clauses in the other part of this
' partial class attach to whatever control the field currently holds. The fields stay Nothing
' until the constructor has run InitializeComponent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must come first, because any code that reads the control fields before
    ''' it runs finds them still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base-class cleanup run even if disposing the container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose call, where disposing is
            ' True. The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposes its child controls and releases the window handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the fields are WithEvents, assigning a new control to one moves its Handles-bound
    ''' handlers to that control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameRulesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutDuodecimScriptaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutProfessorIrvingFinkelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Despite its prefix, lbl_status is the StatusStrip itself, and the text label inside it is
    ''' the status field.
    ''' </summary>
    Friend WithEvents lbl_status As System.Windows.Forms.StatusStrip
    Friend WithEvents status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Start_Red As System.Windows.Forms.PictureBox
    Friend WithEvents park_green As System.Windows.Forms.PictureBox
    Friend WithEvents pb_crown As System.Windows.Forms.PictureBox
    Friend WithEvents txt_info As System.Windows.Forms.TextBox
    Friend WithEvents Die2 As System.Windows.Forms.PictureBox
    Friend WithEvents Die1 As System.Windows.Forms.PictureBox
    Friend WithEvents pctCurrPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents park_red As System.Windows.Forms.PictureBox
    Friend WithEvents Start_Green As System.Windows.Forms.PictureBox
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents c6 As System.Windows.Forms.PictureBox
    Friend WithEvents c5 As System.Windows.Forms.PictureBox
    Friend WithEvents c4 As System.Windows.Forms.PictureBox
    Friend WithEvents c3 As System.Windows.Forms.PictureBox
    Friend WithEvents c2 As System.Windows.Forms.PictureBox
    Friend WithEvents c1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast As System.Windows.Forms.PictureBox
    Friend WithEvents Die3 As System.Windows.Forms.PictureBox
    Friend WithEvents lst_log As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_clear As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pb_new_game As System.Windows.Forms.PictureBox
    Friend WithEvents park As System.Windows.Forms.PictureBox
    Friend WithEvents focus_kader As System.Windows.Forms.PictureBox
    Friend WithEvents vink As System.Windows.Forms.PictureBox
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents dice_kader_park As System.Windows.Forms.PictureBox
    Friend WithEvents dice_marker_1 As System.Windows.Forms.PictureBox
    Friend WithEvents dice_marker_3 As System.Windows.Forms.PictureBox
    Friend WithEvents dice_marker_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_temp As System.Windows.Forms.PictureBox
    Friend WithEvents highlight As System.Windows.Forms.PictureBox
    Friend WithEvents HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutTheLatinInscriptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents move_options As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This field uses the short type name, which resolves only because System.Windows.Forms is
    ''' imported for the project. The other fields spell out the full name.
    ''' </summary>
    Friend WithEvents StopGame As ToolStripMenuItem
#End Region

End Class

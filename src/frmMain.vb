' Declares the designer half of the application's main window: a Form subclass whose fields hold
' the menu strip, tool strip buttons, several panels, check boxes, text boxes, list controls and
' buttons that make up the interface. The constructor runs InitializeComponent before anything
' else, and Dispose releases the components container before handing off to the base Form. Every
' control field is declared WithEvents with Friend access, so event handlers elsewhere in the
' partial class can bind to them through Handles clauses, and other code in the same assembly can
' reach them directly.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports System.Resources.ResXResourceWriter
Imports System.String

#Region " Main TweakPRO GUI "

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The WithEvents fields hold Nothing until InitializeComponent runs, so it is called first;
    ''' any code added to this constructor that touches a control must come after that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' objects are released only in that case; the null check guards the case where components
        ' was never assigned.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whichever way the branch above goes, so the form's own resources are
        ' released even when components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Container for non-visual components; it is disposed in Dispose, so anything placed in it is
    ''' released together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different object to one detaches handlers
    ''' declared with Handles from the old object and attaches them to the new one; replacing a
    ''' control on the form without assigning the field leaves the new control's events unhandled.
    ''' </summary>
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents toolDWM As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolHowTo As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents toolHowto_VF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolHowto_Magnify As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuHelpSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlIntro As System.Windows.Forms.Panel
    Friend WithEvents toolExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlHowtoMagnify As System.Windows.Forms.Panel
    Friend WithEvents btnHSMenu_Image2 As System.Windows.Forms.Button
    Friend WithEvents btnHSMenu_Image1 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnImage1 As System.Windows.Forms.Button
    Friend WithEvents btnImage2 As System.Windows.Forms.Button
    Friend WithEvents btnImage3 As System.Windows.Forms.Button
    Friend WithEvents btnImage4 As System.Windows.Forms.Button
    Friend WithEvents pnlVFHowto As System.Windows.Forms.Panel
    Friend WithEvents pnlDWM As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents boxUnsupportdCards As System.Windows.Forms.CheckBox
    Friend WithEvents boxBlurringWindows As System.Windows.Forms.CheckBox
    Friend WithEvents boxD3D As System.Windows.Forms.CheckBox
    Friend WithEvents boxShiftDWM As System.Windows.Forms.CheckBox
    Friend WithEvents boxMinMaxEffect As System.Windows.Forms.CheckBox
    Friend WithEvents boxAreoGlass As System.Windows.Forms.CheckBox
    Friend WithEvents boxRemoveBorder As System.Windows.Forms.CheckBox
    Friend WithEvents boxChangedButtons As System.Windows.Forms.CheckBox
    Friend WithEvents toolTweak As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlMiscTweaks As System.Windows.Forms.Panel
    Friend WithEvents grpSMIconSize As System.Windows.Forms.GroupBox
    Friend WithEvents btnSMIcon As System.Windows.Forms.Button
    Friend WithEvents lblSMIcon As System.Windows.Forms.Label
    Friend WithEvents txtSMIcon As System.Windows.Forms.TextBox
    Friend WithEvents grpChangeIETitlebar As System.Windows.Forms.GroupBox
    Friend WithEvents boxShortcutArrow As System.Windows.Forms.CheckBox
    Friend WithEvents grpAddNewShortcuts As System.Windows.Forms.GroupBox
    Friend WithEvents ChooseLocation As System.Windows.Forms.ComboBox
    Friend WithEvents toolInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCreateShortcut As System.Windows.Forms.Button
    Friend WithEvents boxCmdPrompt As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTweakGuide As System.Windows.Forms.Label
    Friend WithEvents lblCompleteIntro As System.Windows.Forms.Label
    Friend WithEvents ToolFlip3D As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSkipCheck As System.Windows.Forms.Button
    Friend WithEvents btnRerunEvents As System.Windows.Forms.Button
    Friend WithEvents mnuToolsDebug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsLeave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblAddShortcuts As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckedListBox lets several entries be checked at once, whereas ChooseLocation above is a
    ''' ComboBox holding a single selection.
    ''' </summary>
    Friend WithEvents ChooseProgram As System.Windows.Forms.CheckedListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class


#End Region

' Designer-generated half of a Windows Forms window that declares its labels, context-menu items
' and tooltip as WithEvents fields, so event handlers can bind to them with Handles clauses. The
' constructor builds the controls, and Dispose releases the designer's component container before
' the base form cleans up. A shared log4net logger is declared for every instance of the form to
' use.
Imports log4net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class tools
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates the controls declared below, so any code that touches those
    ''' fields must run after this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if releasing the component container
        ' throws.
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched.
            ' components stays Nothing when no component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these labels, and assigning a new control to the
    ''' field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents l_tech_convertWrp As System.Windows.Forms.Label
    Friend WithEvents l_tech_DeKey As System.Windows.Forms.Label
    Friend WithEvents l_tech_deP3d As System.Windows.Forms.Label
    Friend WithEvents l_tech_DePac As System.Windows.Forms.Label
    Friend WithEvents l_tech_DePew As System.Windows.Forms.Label
    Friend WithEvents l_tech_DeRap As System.Windows.Forms.Label
    Friend WithEvents l_tech_deRtm As System.Windows.Forms.Label
    Friend WithEvents l_tech_DeTex As System.Windows.Forms.Label
    Friend WithEvents l_tech_DeWrp As System.Windows.Forms.Label
    Friend WithEvents l_tech_DeWss As System.Windows.Forms.Label
    Friend WithEvents l_tech_ExtractPbo As System.Windows.Forms.Label
    Friend WithEvents l_tech_isRap As System.Windows.Forms.Label
    Friend WithEvents l_tech_makePBO As System.Windows.Forms.Label
    Friend WithEvents l_tech_MoveFolder As System.Windows.Forms.Label
    Friend WithEvents l_tech_QueryAddons As System.Windows.Forms.Label
    Friend WithEvents l_tech_SetVersion As System.Windows.Forms.Label
    Friend WithEvents LocalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DistantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStrip_table As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CheckAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InstallOfUninstalledToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ForceReinstallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTipContext As System.Windows.Forms.ToolTip
    Friend WithEvents InvertSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PutMeUpToDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private btnBg As Image

    ''' <summary>
    ''' Shared, so every instance of the form writes through one logger. It stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Public Shared logger As ILog

End Class

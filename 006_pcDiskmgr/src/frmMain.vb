' A Windows Forms window whose declarations cover two context menu strips, a set of menu items,
' and two groups of data grid columns. Every one of these is declared WithEvents, so methods of
' this partial class can bind to their events with Handles clauses. The constructor builds the
' controls through InitializeComponent, and Dispose releases the components container before
' handing off to the base form. The plain fields at the end hold integer and boolean state that
' the class's other members share.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before anything else touches the WithEvents fields, because
    ''' until then each of them is Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the form's own resources are still released.
        Try
            ' The container is disposed only on an explicit Dispose call, where disposing is True.
            ' The Nothing check skips it when no container was ever created.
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
    ''' Each WithEvents field routes its events to methods marked Handles on that field. Assigning a
    ''' new object to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents tmenuVolMin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuVolMirror As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmenuProp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenu2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tmenu2VolNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenu2VolSpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenu2VolStripe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenu2Mirror As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenu2VolRaid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmenu2Prop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenu2Help As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The columns from colDImg through colDidx make up one grid: one image column followed by text
    ''' columns.
    ''' </summary>
    Friend WithEvents colDImg As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colDDisk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDSize1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDSize2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDState As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDDiskType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDidx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmenuLeft As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents lmenuSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lmenuProp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lmenuHelp As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The columns from colImg through colidx follow the same pattern of one image column and then
    ''' text columns.
    ''' </summary>
    Friend WithEvents colImg As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colVolum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDriveID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLayout As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDiskType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFileType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colState As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSize1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSize2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSize3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFlaw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOver As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDisk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colidx As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' This is form-level state shared across the class's methods. The Integer fields start at 0
    ''' and vClose starts False until code assigns them.
    ''' </summary>
    Dim vRow As Integer
    Dim vDiskTop As Integer
    Dim vPartiNew As Integer
    '------ End Close
    Dim vClose As Boolean
    '--- now idx
    Dim vNowidx As Integer

End Class

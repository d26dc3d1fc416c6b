' Declares the controls held by the main window of a Windows Forms application, as one part of a
' partial class. These are grid columns for text and pictures, a menu strip with settings and help
' menus, two panels with labels and a button, four loose menu items, and fields for two other
' forms. The class is marked as designer-generated, so the Windows Form Designer normally owns
' this part and may rewrite hand edits. The WithEvents fields let handlers in other parts of the
' class attach to these controls through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every column is a WithEvents field, so renaming one breaks any Handles clause or code
    ''' elsewhere in the class that refers to it by name.
    ''' </summary>
    Friend WithEvents YearBuilt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CofACategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CofAExpiry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserNotes As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Interested and the five UserBool columns are image columns, so their cells display pictures
    ''' rather than text or check boxes.
    ''' </summary>
    Friend WithEvents Interested As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents UserTag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InfoURL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureURL1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureURL2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureURL3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserBool1image As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents UserBool2image As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents UserBool3image As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents UserBool4image As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents UserBool5image As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents UserString1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserString2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserString3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserString4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserString5 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The UserInt columns are declared as text-box columns, so their cells show and edit values as
    ''' text.
    ''' </summary>
    Friend WithEvents UserInt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserInt2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserInt3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserInt4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserInt5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OperatorFlagCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OperatorImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The numbered underscore items are addressed only by these names, so keep the names unchanged
    ''' wherever code or Handles clauses use them.
    ''' </summary>
    Friend WithEvents _mnuS_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuS_4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _mnuS_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuH_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuH_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblModeSxNew As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblClearAll As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents _mnuS_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuS_3 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These four items are plain fields, and nothing in this part attaches them to any menu.
    ''' </summary>
    Friend WithEvents _ctxGX_97 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_98 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGXM_97 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGXM_98 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Both form references are plain fields rather than WithEvents, so events from these forms
    ''' can't be handled with Handles clauses, and each stays Nothing until it is assigned.
    ''' </summary>
    Private frmAM As frmAircraftMaintListBasic
    Private frmRFS As frmReferences
End Class

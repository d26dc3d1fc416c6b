Partial Class frmMain
	Inherits System.Windows.Forms.Form

    Public WithEvents DataGridX As System.Windows.Forms.DataGridView
    Friend WithEvents ctx_mnuGX As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _ctxGX_0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_99 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGX_100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctx_mnuGX_Mirror As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _ctxGXM_0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGXM_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGXM_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGXM_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGXM_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGXM_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxGXM_7 As System.Windows.Forms.ToolStripMenuItem
End Class

' Declares frmMain's controls as WithEvents fields, so any method in this class whose Handles
' clause names one of them is bound to that control's events. Assigning a new instance to such a
' field moves those handlers to the new object.
Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' These declarations create no controls; each field stays Nothing until some code assigns it,
  ''' and touching a member before then throws NullReferenceException.
  ''' </summary>
  Friend WithEvents ToolMenuItem1 As ToolStripMenuItem
  Friend WithEvents ToolMenuItem2 As ToolStripMenuItem
  Friend WithEvents ToolSeparator1 As ToolStripSeparator
  Friend WithEvents ToolButton1 As ToolStripButton
  Friend WithEvents ToolStrip1 As ToolStrip
  Friend WithEvents ToolButton2 As ToolStripButton
  Friend WithEvents ToolButton3 As ToolStripButton
  Friend WithEvents ToolButton4 As ToolStripButton
  Friend WithEvents HostPanel As RightToLeftLayoutPanel
  Friend WithEvents Button1 As Button
  Friend WithEvents TextBox1 As TextBox
  Friend WithEvents TextBox2 As TextBox
  Friend WithEvents ListView1 As ListView
  Friend WithEvents ContextMenu1 As ContextMenuStrip
  Friend WithEvents ToolMenuItem3 As ToolStripMenuItem
  Friend WithEvents ToolMenuItem4 As ToolStripMenuItem
  Friend WithEvents ToolSeparator2 As ToolStripSeparator
  Friend WithEvents ToolMenuItem5 As ToolStripMenuItem
  Friend WithEvents ToolMenuItem6 As ToolStripMenuItem
  Friend WithEvents ToolButton5 As ToolStripButton
  ''' <summary>
  ''' Private, unlike the Friend fields, so only frmMain's own code can reach this timer, while the
  ''' Friend controls are open to the whole assembly.
  ''' </summary>
  Private WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents TabControl1 As TabControl
  Friend WithEvents ListView2 As ListView
  Friend WithEvents Button2 As Button
  Friend WithEvents ListBox1 As ListBox
  Friend WithEvents Button3 As Button
  Friend WithEvents ListBox2 As ListBox
  Friend WithEvents ToolButton6 As ToolStripButton
  Friend WithEvents ToolButton7 As ToolStripButton
  Friend WithEvents ToolButton8 As ToolStripButton
  Friend WithEvents ToolButton9 As ToolStripButton
  Friend WithEvents ToolButton10 As ToolStripButton
  Friend WithEvents TextBox3 As TextBox
  Friend WithEvents CheckBox1 As CheckBox
  Friend WithEvents Button4 As Button
  Friend WithEvents ToolMenuItem7 As ToolStripMenuItem
  Friend WithEvents ToolMenuItem8 As ToolStripMenuItem
  Friend WithEvents ListView3 As ListView
  Friend WithEvents ToolStrip2 As ToolStrip
  Friend WithEvents ToolButton11 As ToolStripButton
  Friend WithEvents ToolButton12 As ToolStripButton
  Friend WithEvents ToolButton13 As ToolStripButton
  Friend WithEvents ToolButton14 As ToolStripButton
  Friend WithEvents ToolButton15 As ToolStripButton
  Friend WithEvents CheckBox2 As CheckBox
  ''' <summary>
  ''' Also Private; a Forms timer raises Tick on the UI thread, so its handlers may touch these
  ''' controls directly.
  ''' </summary>
  Private WithEvents Timer2 As System.Windows.Forms.Timer
  Friend WithEvents ContextMenu2 As ContextMenuStrip
  Friend WithEvents ToolMenuItem9 As ToolStripMenuItem

End Class

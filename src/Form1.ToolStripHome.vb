' Gives the form a tool strip field declared WithEvents, so its events can be handled with Handles
' clauses.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents ToolStripHome As System.Windows.Forms.ToolStrip
End Class

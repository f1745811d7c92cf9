''' <summary>
''' Runs after an Excel export (Form54) or import (Form82), before file_error is counted. The Excel
''' objects were let go with ReleaseComObject; this waits until the runtime has finished them
''' (two collections with the finalizers in between, the usual way to make Excel end), then
''' closes by itself.
''' </summary>
Public Class Form130

    Private Sub Form130_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' One tick lets the dialog paint before the wait.
        Timer1.Enabled = False
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
End Class

''' <summary>
''' Shows the product version when the form loads, and lets background threads update the progress
''' label or show error message boxes. Each public method, if called off the form's UI thread,
''' passes itself through a delegate to run there instead.
''' </summary>
Public Class frmSplash

    Private iPBvalue As Integer = 0

    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lblVersion.Text = "Version " & Application.ProductVersion

    End Sub

    Public Delegate Sub SetLabel_Delegate(text As String)
    Public Sub SetLabel_ThreadSafe(text As String)
        If lblProgress.InvokeRequired Then
            Dim d As New SetLabel_Delegate(AddressOf SetLabel_ThreadSafe)
            ' Invoke is synchronous, so the calling thread waits until the UI thread has set the
            ' label.
            Me.Invoke(d, New Object() {text})
        Else
            '=== Update the progress-bar value
            iPBvalue += 1
            lblProgress.Text = text
        End If
    End Sub

    '=== Used to show failure-messages from within the thread-calls
    Public Delegate Sub MessageboxShow_Delegate(text As String)
    Public Sub MessageboxShow_ThreadSafe(text As String)
        If InvokeRequired Then
            Dim d As New MessageboxShow_Delegate(AddressOf MessageboxShow_ThreadSafe)
            Me.Invoke(d, New Object() {text})
        Else
            MessageBox.Show(text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class

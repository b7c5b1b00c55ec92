Imports System.IO

''' <summary>
''' Progress window shown while the external solver runs. It closes itself when the solver exits or
''' the user aborts.
''' </summary>
Public Class Progress

    ''' <summary>
    ''' Every trailing dot is removed, so "run.." becomes "run". Only the overlap status text uses
    ''' this trimmed name.
    ''' </summary>
    Dim filename As String = Parameters.filefname.TrimEnd(".")
    Dim modeig As Process

    Private Sub Progress_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Parameters.OverlapCheck = False Then
            Status.Text = Parameters.filefname + " is being evaluated"

        ElseIf Parameters.OverlapCheck = True Then
            Status.Text = "Overlap integral of " + filename + " is being calculated"

        End If

        ' The timer drives both the looping bar and the polling for solver exit, so once the solver
        ' has started nothing closes this form until a tick sees the process has ended.
        Timer_Prog.Start()        'Starts the progress bar timer

        Try           'Very important. Displays error gracefully in case there is a crash.

            modeig = New Process

            modeig.StartInfo.FileName = Parameters.m98engine
            modeig.StartInfo.UseShellExecute = False
            modeig.StartInfo.CreateNoWindow = True
            modeig.StartInfo.RedirectStandardOutput = True
            modeig.StartInfo.RedirectStandardError = True
            modeig.StartInfo.WindowStyle = Diagnostics.ProcessWindowStyle.Hidden
            modeig.StartInfo.WorkingDirectory = Path.GetDirectoryName(Parameters.m98engine)

            modeig.Start()  'Problem found where between closing the modecalc.exe, one may continue to perform operations
            ' Both streams are read and dropped, so a solver that prints much never waits on a full pipe.
            modeig.BeginOutputReadLine()
            modeig.BeginErrorReadLine()

        Catch ex As Exception

            ' No solver runs, so nothing is left to wait for.
            Timer_Prog.Stop()
            MsgBox(ex.Message)     'This was done to find crashes. Helps find bugs easily.
            Me.DialogResult = DialogResult.Abort

        End Try

    End Sub

    'Aborts the operation performed by modeig and closes the progress bar
    Private Sub abort_Click(sender As Object, e As EventArgs) Handles abort.Click

        ' These shared settings are reset here, so the next Progress load shows the evaluation
        ' text again.
        If Not modeig.HasExited Then modeig.Kill()
        ILcheck = 30
        OverlapCheck = False
        Me.Close()

    End Sub

    'The ENTIRE usage of the progress bar hinges on the completion of the modeig process.
    'If the process is killed, the progress bar is also closed.
    Private Sub Timer_Prog_Tick(sender As Object, e As EventArgs) Handles Timer_Prog.Tick

        ' The bar shows activity, not real progress. With the default Maximum of 100 and the
        ' default 100 ms interval, one lap takes 101 ticks, about 10 seconds.
        If modeig.HasExited = False Then

            If ProgressBar1.Value = ProgressBar1.Maximum Then
                ProgressBar1.Value = 0
            Else
                ProgressBar1.Value = ProgressBar1.Value + 1
            End If
        ElseIf modeig.HasExited = True Then
            ' The timer is stopped before closing so that no further tick reads the process.
            Timer_Prog.Stop()
            Me.Close()

        End If

    End Sub

End Class

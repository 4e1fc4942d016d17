''' <summary>
''' Shows the PC's current date and time on a label refreshed by a timer, and opens the download and
''' decompress windows from two buttons.
''' </summary>
Public Class FrmMain

    Private Sub TimerDate_Tick(sender As Object, e As EventArgs) Handles TimerDate.Tick

        ' Now is converted implicitly to text in the current culture's format, refreshed once per
        ' timer interval.
        LabelDatePC.Text = Now

    End Sub

    Private Sub BtnDownload_Click(sender As Object, e As EventArgs) Handles BtnDownload.Click

        ' Show opens the window modeless, so the main form stays usable meanwhile.
        Downloader.FrmDownload.Show()

    End Sub

    Private Sub BtnDecompress_Click(sender As Object, e As EventArgs) Handles BtnDecompress.Click

        FrmDecompress.Show()

    End Sub

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LabelDatePC_Click(sender As Object, e As EventArgs) Handles LabelDatePC.Click

    End Sub
End Class

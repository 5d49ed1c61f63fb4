Public Class frmWebUpd
    Private bolAbbrechen As Boolean = False
    Public Property propAbbrechen As Boolean
        Get
            propAbbrechen = bolAbbrechen
        End Get
        Set(value As Boolean)
            bolAbbrechen = value
        End Set
    End Property

	Private ftpWinSCPSession As WinSCP.Session
	Public Property propWinSCPSession As WinSCP.Session
		Get
			propWinSCPSession = ftpWinSCPSession
		End Get
		Set(value As WinSCP.Session)
			ftpWinSCPSession = value
		End Set
	End Property

	Private Sub frmWebUpd_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        'betroffen: .Text Eigenschaft
        Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        Main()
    End Sub

    Private Sub ctlAbbrechen_Click(sender As System.Object, e As System.EventArgs) Handles ctlAbbrechen.Click
        propAbbrechen = True
		' The session must already be set through propWinSCPSession, or this click throws.
		ftpWinSCPSession.Abort()
    End Sub

    Private Sub ctlStatus_TextChanged(sender As Object, e As System.EventArgs) Handles ctlStatus.TextChanged
        ' Moving the caret to the end lets ScrollToCaret keep the newest status line in view;
        ' Refresh repaints at once.
        ctlStatus.SelectionStart = ctlStatus.Text.Length
        ctlStatus.ScrollToCaret()
        ctlStatus.Refresh()
    End Sub

End Class

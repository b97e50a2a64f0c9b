Partial Public NotInheritable Class SplashScreen

    Private splashlogo As String = ""

    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any other non-empty value falls through both branches, so the labels stay visible but
        ' the version text is never set.
        If splashlogo.Length > 0 Then
            If splashlogo = "xtralogo.jpg" Or splashlogo = "xtra" Then
                MainLayoutPanel.BackgroundImage = My.Resources.Insights_OBDELIX_LoadScreen
                Dim splash_width As Integer = 344
                Dim splash_height As Integer = 150
                Me.Size = New System.Drawing.Size(splash_width, splash_height)
                ApplicationTitle.Visible = False
                Version.Visible = False
                Copyright.Visible = False
                Exit Sub
            End If
        Else
            Version.Text = "Version " & My.Forms.frmMain.appVersion
        End If
    End Sub

    Friend Property setSplash() As String
        Get
            Return splashlogo
        End Get
        Set(ByVal value As String)
            splashlogo = value
        End Set
    End Property
End Class

Partial Public Class CompanyInfo

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub linkAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAbout.LinkClicked
        Try
            ' Always opens Internet Explorer, not the default browser.
            Process.Start("IExplore.exe", "www.company.example")
        Catch Ex As Exception
            ' Start failures are only reported, so the form stays open.
            MsgBox(Ex.Message)
        End Try
    End Sub

End Class

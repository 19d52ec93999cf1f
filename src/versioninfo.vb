''' <summary>
''' Shows the program's major and minor version on load, and hands each link label's text to the
''' shell: one is opened as given, the other as a mailto address.
''' </summary>
Public Class versioninfo

    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub version_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim number As Version
        number = New Version(System.Windows.Forms.Application.ProductVersion)
        Label2.Text = "Version " & number.Major & "." & number.Minor


    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' The label's own text is the target, so it must hold something the shell can open.
        System.Diagnostics.Process.Start(LinkLabel2.Text)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The mailto URI opens the default mail program with the subject already filled in.
        System.Diagnostics.Process.Start("mailto:" & LinkLabel1.Text & "?subject=アフィリブラウザーへの問い合わせ")
    End Sub
End Class

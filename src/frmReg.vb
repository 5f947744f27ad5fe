' A registration dialog whose OK handler checks the typed code against a fixed value. On a match
' it stores the current date in per-user settings under the product name, shows a message, runs
' frmVinReader's Shown routine, displays that form and hides itself. Cancel closes or hides the
' dialog depending on whether frmVinReader is visible. The link label opens a web page.
Partial Public Class frmReg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Untyped, so Object; SaveSetting uses it as the application name for the stored setting.
    ''' </summary>
    Public AppName
    Sub New()
        AppName = My.Application.Info.ProductName
        InitializeComponent()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' ToUpper makes letters match regardless of case; there is no trimming, so surrounding
        ' spaces cause a mismatch.
        If CodeTextBox.Text.ToUpper = "40913" Then
            ' DateString supplies today's date as text, written to section "CodeHistori", key
            ' "history".
            SaveSetting(AppName, "CodeHistori", "history", DateString)
            MsgBox("Your trial period has ben extended for 60 days." + vbCrLf + "Please upgrade to a  paid version to remove the trial period!", MsgBoxStyle.OkOnly, "Operation Succesfull")

            My.Forms.frmVinReader.frmVinReader_Shown()
            My.Forms.frmVinReader.Visible = True
            ' Hide keeps the default form instance for later reuse, unlike Close.
            Me.Hide()
        Else
            MsgBox("Pringelka tolando", MsgBoxStyle.OkOnly, "Information")
        End If
    End Sub


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Closes when the main form is not showing, and only hides it otherwise.
        If My.Forms.frmVinReader.Visible = False Then
            Me.Close()
        Else
            Me.Hide()
        End If
    End Sub

    Private Sub frmReg_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

    End Sub

    Private Sub frmReg_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub InfoLinkLabel_Click(sender As Object, e As EventArgs)
        Process.Start("https://www.youtube.com/watch?v=u-18yAIP42k")
    End Sub

    ''' <summary>
    ''' Process.Start hands the address to the system's default handler.
    ''' </summary>
    Private Sub InfoLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles InfoLinkLabel.LinkClicked
        Process.Start("https://www.youtube.com/watch?v=u-18yAIP42k")
    End Sub
End Class

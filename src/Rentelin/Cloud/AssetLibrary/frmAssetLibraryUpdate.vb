' Progress dialog driven through Shared fields. Other code writes ProgressValue, Info and
' CanCancel, and a UI timer copies them into the label, the progress bar and the cancel button.
' Confirming a cancel only sets CancelClicked; the form itself stops no work.
Imports System.ComponentModel

Namespace Rentelin.Cloud.AssetLibrary
Public Class frmAssetLibraryUpdate

    Public Shared ProgressValue As Integer
    Public Shared Info As String
    Public Shared CanCancel As Boolean = True
    Public Shared CancelClicked As Boolean = False
    Public ProcessFailed As Boolean = False

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Progress.Minimum = 0
        Progress.Maximum = 100
        UITimer.Enabled = True

        ' Reset here because the Shared flag keeps its value from any earlier dialog instance.
        CancelClicked = False
    End Sub

    Private Sub UITimer_Tick( sender As Object,  e As EventArgs) Handles UITimer.Tick
        lbInfo.Text = Info
        ' ProgressValue must stay within the 0 to 100 range set in the constructor, or this
        ' assignment throws.
        Progress.Value = ProgressValue
        Button1.Enabled = CanCancel
    End Sub

    Private Sub Button1_Click( sender As Object,  e As EventArgs) Handles Button1.Click
        If System.Windows.Forms.MessageBox.Show("Do you really want to cancel the update?","Cancel",MessageBoxButtons.YesNo,MessageBoxIcon.Question) = DialogResult.Yes Then
            CancelClicked = True
        End If
    End Sub

End Class
End Namespace

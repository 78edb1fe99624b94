' Edits the labels of eight relay buttons: loading fills the text boxes from the shared SW1–SW8
' values, and both OK and closing copy the boxes back into those values and onto frmMain's
' buttons. Only closing calls WriteRelayButton, so closing without pressing OK still applies and
' stores any edits.
Imports System.ComponentModel

Public Class frmRelayButton

    Private Sub frmRelayButton_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Relay Buttons
        txtSW1.Text = SW1
        txtSW2.Text = SW2
        txtSW3.Text = SW3
        txtSW4.Text = SW4
        txtSW5.Text = SW5
        txtSW6.Text = SW6
        txtSW7.Text = SW7
        txtSW8.Text = SW8

    End Sub

    ''' <summary>
    ''' This is public and leaves the form open, so edits made after OK are applied again when the
    ''' form closes.
    ''' </summary>
    Public Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Relay Buttons
        SW1 = txtSW1.Text
        SW2 = txtSW2.Text
        SW3 = txtSW3.Text
        SW4 = txtSW4.Text
        SW5 = txtSW5.Text
        SW6 = txtSW6.Text
        SW7 = txtSW7.Text
        SW8 = txtSW8.Text

        ' Send Relay Button to Main Form
        frmMain.btnSW1.Text = SW1
        frmMain.btnSW2.Text = SW2
        frmMain.btnSW3.Text = SW3
        frmMain.btnSW4.Text = SW4
        frmMain.btnSW5.Text = SW5
        frmMain.btnSW6.Text = SW6
        frmMain.btnSW7.Text = SW7
        frmMain.btnSW8.Text = SW8
    End Sub

    ''' <summary>
    ''' This repeats btnOk_Click so that closing with the window's close box also keeps the edits.
    ''' Cancel is never set, so closing is never blocked.
    ''' </summary>
    Private Sub frmRelayButton_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Relay Buttons
        SW1 = txtSW1.Text
        ' The shared values are refreshed first, because the main form's buttons are then set from
        ' them rather than from the boxes.
        SW2 = txtSW2.Text
        SW3 = txtSW3.Text
        SW4 = txtSW4.Text
        SW5 = txtSW5.Text
        SW6 = txtSW6.Text
        SW7 = txtSW7.Text
        SW8 = txtSW8.Text
        ' Send Relay Button to Main Form
        frmMain.btnSW1.Text = SW1
        frmMain.btnSW2.Text = SW2
        frmMain.btnSW3.Text = SW3
        frmMain.btnSW4.Text = SW4
        frmMain.btnSW5.Text = SW5
        frmMain.btnSW6.Text = SW6
        frmMain.btnSW7.Text = SW7
        frmMain.btnSW8.Text = SW8

        ' Write Relay Buttons in Configuration File
        WriteRelayButton()
    End Sub
End Class

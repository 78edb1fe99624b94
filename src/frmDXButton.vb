' Edits eighteen PubVer strings in three sets of six (DX, SP, LP), one text box per value. Load
' copies them into the boxes, and Closing copies the boxes back. Closing then shows the DX values
' as frmMain button captions and the SP values in frmMain's text boxes, and finally calls
' DXSData.WriteDXButton.
Imports System.ComponentModel
Public Class frmDXButton

    ''' <summary>
    ''' Fills the boxes from PubVer so editing starts from the current values.
    ''' </summary>
    Private Sub frmDXButton_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtDX1.Text = PubVer.DX1
        txtDX2.Text = PubVer.DX2
        txtDX3.Text = PubVer.DX3
        txtDX4.Text = PubVer.DX4
        txtDX5.Text = PubVer.DX5
        txtDX6.Text = PubVer.DX6

        txtSP1.Text = PubVer.SP1
        txtSP2.Text = PubVer.SP2
        txtSP3.Text = PubVer.SP3
        txtSP4.Text = PubVer.SP4
        txtSP5.Text = PubVer.SP5
        txtSP6.Text = PubVer.SP6

        txtLP1.Text = PubVer.LP1
        txtLP2.Text = PubVer.LP2
        txtLP3.Text = PubVer.LP3
        txtLP4.Text = PubVer.LP4
        txtLP5.Text = PubVer.LP5
        txtLP6.Text = PubVer.LP6
    End Sub

    ''' <summary>
    ''' Runs on every close, so edits are always committed; this form gives no way to discard them.
    ''' </summary>
    Private Sub frmDXButton_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        PubVer.DX1 = txtDX1.Text
        PubVer.DX2 = txtDX2.Text
        PubVer.DX3 = txtDX3.Text
        PubVer.DX4 = txtDX4.Text
        PubVer.DX5 = txtDX5.Text
        PubVer.DX6 = txtDX6.Text

        PubVer.SP1 = txtSP1.Text
        PubVer.SP2 = txtSP2.Text
        PubVer.SP3 = txtSP3.Text
        PubVer.SP4 = txtSP4.Text
        PubVer.SP5 = txtSP5.Text
        PubVer.SP6 = txtSP6.Text

        ' The LP values are stored in PubVer only and are not copied to frmMain.
        PubVer.LP1 = txtLP1.Text
        PubVer.LP2 = txtLP2.Text
        PubVer.LP3 = txtLP3.Text
        PubVer.LP4 = txtLP4.Text
        PubVer.LP5 = txtLP5.Text
        PubVer.LP6 = txtLP6.Text
        ' The labels and bearings are copied from PubVer, so PubVer must be updated first.
        frmMain.btnDX1.Text = PubVer.DX1
        frmMain.btnDX2.Text = PubVer.DX2
        frmMain.btnDX3.Text = PubVer.DX3
        frmMain.btnDX4.Text = PubVer.DX4
        frmMain.btnDX5.Text = PubVer.DX5
        frmMain.btnDX6.Text = PubVer.DX6

        ' frmMain's txtDX boxes receive the SP values, not the DX values.
        frmMain.txtDX1.Text = PubVer.SP1
        frmMain.txtDX2.Text = PubVer.SP2
        frmMain.txtDX3.Text = PubVer.SP3
        frmMain.txtDX4.Text = PubVer.SP4
        frmMain.txtDX5.Text = PubVer.SP5
        frmMain.txtDX6.Text = PubVer.SP6
        ' Called last, after every PubVer field and frmMain control has been updated.
        DXSData.WriteDXButton()
    End Sub
End Class

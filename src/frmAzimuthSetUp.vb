' A settings form for the azimuth display that edits shared values in PubVer: callsign text and
' position, font, colors, background image and heading-label mode. Most handlers update PubVer and
' then close and reshow frmAzimuth so it is rebuilt from the new values. Some handlers also
' persist settings through DXSData.WriteINIFile. Load copies PubVer into the controls, and Closing
' writes them back and saves. Scroll positions are stored scaled, with X multiplied by 4 and Y by
' 5.
Imports System.ComponentModel
Public Class frmAzimuthSetUp

    Private Sub frmAzimuthSetUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtCallSign.Text = PubVer.Callsign

        ' Call_X is held in scroll units times 4, so a Call_X of 120 sets the bar to 30. A result
        ' outside the bar's Minimum–Maximum range throws.
        scrX.Value = PubVer.Call_X / 4

        scrY.Value = PubVer.Call_Y / 5

        ' Setting Checked can raise the CheckedChanged handlers below, which write PubVer and
        ' reshow frmAzimuth while this form is still loading.
        If PubVer.ShowCall = True Then
            rbtShowCall.Checked = True
        Else
            rbtHideCall.Checked = True
        End If

        If PubVer.ShowLastHead = True Then
            rbtLastHead.Checked = True
        Else
            rbtCompass.Checked = True
        End If

    End Sub

    Private Sub btnImage_Click(sender As Object, e As EventArgs) _
    Handles btnImage.Click
        Dim LastImagePath As String = PubVer.ImagePath
        OpenFileDialog1.Title = "Select a Flie"
        OpenFileDialog1.FileName = ""

        OpenFileDialog1.Filter = "All Files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.Filter = "Select Azimuth Image (*.jpg) |*.jpg"
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog <> DialogResult Then
            PubVer.ImagePath = OpenFileDialog1.FileName
        Else
            PubVer.ImagePath = ""
        End If

        If PubVer.ImagePath <> "" Then
            ' FromFile keeps the file open while the image is in use, so the image it replaces is
            ' disposed. A file that is not a valid image is reported; the shown image and its path stay.
            Dim NewImage As System.Drawing.Image
            Try
                NewImage = System.Drawing.Image.FromFile(PubVer.ImagePath)
            Catch ex As Exception
                MsgBox("Could not load Image File for Azimuth Display!")
                PubVer.ImagePath = LastImagePath
                Exit Sub
            End Try
            If frmAzimuth.objImageCircle.BackgroundImage IsNot Nothing Then frmAzimuth.objImageCircle.BackgroundImage.Dispose()
            frmAzimuth.objImageCircle.BackgroundImage = NewImage
            ' Clearing this flag makes the display use the chosen image instead of the map.
            ' btnDefault sets it True again.
            PubVer.WMASS_Map = False
            Call DXSData.WriteINIFile()
        End If

    End Sub

    Private Sub btnNeedleColor_Click(sender As Object, e As EventArgs) _
    Handles btnNeedleColor.Click

        ' The needle color is applied straight to frmAzimuth's shapes without a reshow. It is
        ' stored as ARGB integer text, so opaque red is saved as "-65536".
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            frmAzimuth.Needle.BorderColor = ColorDialog1.Color
            frmAzimuth.ObjNeedleCenter.FillColor = ColorDialog1.Color
            frmAzimuth.objCursorLine.BorderColor = ColorDialog1.Color
            PubVer.NeedleColor = ColorDialog1.Color.ToArgb.ToString
            Call DXSData.WriteINIFile()
            PubVer.DefaultColor = False
        End If
        ColorDialog1.Dispose()
    End Sub

    Private Sub scrX_Scroll(sender As Object, e As ScrollEventArgs) _
    Handles scrX.Scroll

        ' This is the inverse of Load's scaling: a bar value of 30 gives a Call_X of 120.
        PubVer.Call_X = scrX.Value * 4

        ' Closing the default instance disposes it, so Show creates a fresh frmAzimuth whose setup
        ' runs again with the updated PubVer values.
        Call frmAzimuth.Close()
        Call frmAzimuth.Show()

    End Sub

    Private Sub scrY_Scroll(sender As Object, e As ScrollEventArgs) _
    Handles scrY.Scroll

        ' A bar value of 20 gives a Call_Y of 100, matching the divide-by-5 in Load and Closing.
        PubVer.Call_Y = scrY.Value * 5

        Call frmAzimuth.Close()
        Call frmAzimuth.Show()

    End Sub

    Private Sub btnFont_Click(sender As Object, e As EventArgs) _
    Handles btnFont.Click

        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PubVer.CallFont = FontDialog1.Font.Name
            PubVer.CallSize = FontDialog1.Font.Size
            ' Name, size and style are stored separately so the font can be rebuilt from the three
            ' values.
            PubVer.CallStyle = FontDialog1.Font.Style
            Call frmAzimuth.Close()
            Call frmAzimuth.Show()

        End If

    End Sub

    Private Sub rbtShowCall_CheckedChanged(sender As Object, e As EventArgs) _
    Handles rbtShowCall.CheckedChanged
        PubVer.ShowCall = True
        PubVer.Callsign = txtCallSign.Text
        Call frmAzimuth.Close()
        Call frmAzimuth.Show()
    End Sub

    Private Sub rbtHideCall_CheckedChanged(sender As Object, e As EventArgs) _
    Handles rbtHideCall.CheckedChanged
        PubVer.ShowCall = False
        Call frmAzimuth.Close()
        Call frmAzimuth.Show()
    End Sub

    Private Sub txtCallSign_TextChanged(sender As Object, e As EventArgs) _
    Handles txtCallSign.TextChanged

        ' InStr returns 0 when no line feed is present. The callsign is only applied once the text
        ' contains a line break, such as "K1ABC" followed by CrLf.
        If InStr(txtCallSign.Text, vbLf) <> 0 Then
            PubVer.Callsign = txtCallSign.Text
            Call frmAzimuth.Close()
            Call frmAzimuth.Show()
        End If

    End Sub

    Private Sub btnCallColor_Click(sender As Object, e As EventArgs) _
    Handles btnCallColor.Click

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PubVer.CallColor = ColorDialog1.Color.ToArgb.ToString
            Call DXSData.WriteINIFile()
            Call frmAzimuth.Close()
            Call frmAzimuth.Show()
        End If

    End Sub

    Private Sub txtCallSign_KeyDown(sender As Object, e As KeyEventArgs) _
    Handles txtCallSign.KeyDown

        If e.KeyCode = Keys.Enter Then
            PubVer.Callsign = txtCallSign.Text
            Call frmAzimuth.Close()
            Call frmAzimuth.Show()
            e.Handled = True
        End If
        ' This save runs on every key press, not only on Enter.
        Call DXSData.WriteINIFile()
    End Sub

    Private Sub frmAzimuthSetUp_Closing(sender As Object, e As CancelEventArgs) _
    Handles Me.Closing

        ' The scrollbars are set again from PubVer before saving, so the stored positions pass
        ' through the same scaling as in Load.
        scrX.Value = PubVer.Call_X / 4

        scrY.Value = PubVer.Call_Y / 5

        PubVer.Callsign = txtCallSign.Text

        Call DXSData.WriteINIFile()

    End Sub

    Private Sub rbtLastHead_CheckedChanged(sender As Object, e As EventArgs) _
    Handles rbtLastHead.CheckedChanged

        PubVer.ShowLastHead = True
        frmMain.lblLastHaed.Text = "LAST HEAD."
        ' The preset heading is only shown in this mode. Selecting Compass changes the caption but
        ' leaves this label's text as it is.
        frmMain.lblLastHeading.Text = PubVer.LastPreSet

    End Sub

    Private Sub rbtCompass_CheckedChanged(sender As Object, e As EventArgs) _
    Handles rbtCompass.CheckedChanged

        PubVer.ShowLastHead = False
        frmMain.lblLastHaed.Text = "COMPASS"

    End Sub

    Private Sub btnDefault_Click(sender As Object, e As EventArgs) _
    Handles btnDefault.Click

        ' Both flags revert without an INI write here. They are saved when the form closes.
        PubVer.WMASS_Map = True
        PubVer.DefaultColor = True
        Call frmAzimuth.Close()
        Call frmAzimuth.Show()

    End Sub

End Class

''' <summary>
''' Edits a color and a number for each of six channels, which are kept in My.Settings, and shows
''' each channel's title beside them. Load copies the stored values into picture boxes and numeric
''' up-down controls, so those controls hold the pending edits. Clicking a box opens the shared
''' color dialog to change it. Nothing reaches My.Settings until OK copies the controls back, saves
''' and closes. Cancel only closes, so any edits are dropped.
''' </summary>
Public Class CurveSetting

    Private Sub CurveSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The titles are only displayed here. OK never writes them back.
        LabelCH1.Text = My.Settings.CH1Title
        LabelCH2.Text = My.Settings.CH2Title
        LabelCH3.Text = My.Settings.CH3Title
        LabelCH4.Text = My.Settings.CH4Title
        LabelCH5.Text = My.Settings.CH5Title
        LabelCH6.Text = My.Settings.CH6Title

        PictureTPV.BackColor = My.Settings.CH1顏色
        PictureTSV.BackColor = My.Settings.CH2顏色
        PictureHPV.BackColor = My.Settings.CH3顏色
        PictureHSV.BackColor = My.Settings.CH4顏色
        PictureBox1.BackColor = My.Settings.CH5顏色
        PictureBox2.BackColor = My.Settings.CH6顏色

        ' Setting Value throws if the stored number lies outside the control's Minimum to Maximum
        ' range, which would stop the rest of Load.
        NumTPV.Value = My.Settings.CH1線條
        NumTSV.Value = My.Settings.CH2線條
        NumHPV.Value = My.Settings.CH3線條
        NumHSV.Value = My.Settings.CH4線條
        NumericUpDown1.Value = My.Settings.CH5線條
        NumericUpDown2.Value = My.Settings.CH6線條

    End Sub

    Private Sub PictureTPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureTPV.Click

        ' ColorDialog1 is shared by all six boxes and keeps its last Color, so it opens on the
        ' previous pick rather than on this box's color. Cancelling the dialog leaves the box
        ' unchanged.
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PictureTPV.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub PictureTSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureTSV.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PictureTSV.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub PictureHPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureHPV.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PictureHPV.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub PictureHSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureHSV.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PictureHSV.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PictureBox1.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PictureBox2.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        ' The boxes' BackColor values are the pending choices, and they are committed only at this
        ' point.
        My.Settings.CH1顏色 = PictureTPV.BackColor
        My.Settings.CH2顏色 = PictureTSV.BackColor
        My.Settings.CH3顏色 = PictureHPV.BackColor
        My.Settings.CH4顏色 = PictureHSV.BackColor
        My.Settings.CH5顏色 = PictureBox1.BackColor
        My.Settings.CH6顏色 = PictureBox2.BackColor

        My.Settings.CH1線條 = NumTPV.Value
        My.Settings.CH2線條 = NumTSV.Value
        My.Settings.CH3線條 = NumHPV.Value
        My.Settings.CH4線條 = NumHSV.Value
        My.Settings.CH5線條 = NumericUpDown1.Value
        My.Settings.CH6線條 = NumericUpDown2.Value

        ' Without Save, the assigned values last only for the running session.
        My.Settings.Save()

        Me.Close()

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        ' My.Settings is not touched here, so the colors and numbers changed on this form are
        ' discarded.
        Me.Close()

    End Sub

End Class

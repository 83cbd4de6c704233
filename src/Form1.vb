Imports Microsoft.Win32
Public Class Form1
    ''' <summary>
    ''' Writes EncoderBuildToPNG under the machine-wide policy Config key as the text "1" or "0".
    ''' Registry.SetValue with a String stores a string value and creates the key path if it is
    ''' absent. Writing under HKEY_LOCAL_MACHINE needs administrator rights; without them SetValue
    ''' throws out of this handler. Form1_Load and Button1_Click also set Checked in code, which
    ''' raises this handler, but only when the checked state actually changes.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderBuildToPNG", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderBuildToPNG", "0")

        End If
    End Sub

    ''' <summary>
    ''' Maps the selected row of the frame-rate list to EncoderMaxFPS. Row positions must stay
    ''' aligned with the designer's item list: index 2 ("30 fps (d)") writes "30" and index 4 writes
    ''' "45". An index outside 0–6, such as -1 when the selection is cleared, matches no branch and
    ''' writes nothing. Form1_Load reads the value back and picks the row with the reverse of this
    ''' table.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

        If ListBox1.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMaxFPS", "10")

        ElseIf ListBox1.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMaxFPS", "20")

        ElseIf ListBox1.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMaxFPS", "30")
        ElseIf ListBox1.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMaxFPS", "40")
        ElseIf ListBox1.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMaxFPS", "45")

        ElseIf ListBox1.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMaxFPS", "50")

        ElseIf ListBox1.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMaxFPS", "60")

        End If
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Writes H264maxQP from an eleven-row list whose indexes 0–10 map to 1, 10, 21, 25, 31, 33,
    ''' 36, 39, 41, 45 and 51, matching the item texts. Index 6 ("36 (default)") is the row that
    ''' Button1_Click selects and that Form1_Load falls back to when the value is missing. ListBox2
    ''' uses the same table for the minimum.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged
        If ListBox3.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "1")

        ElseIf ListBox3.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "10")

        ElseIf ListBox3.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "21")

        ElseIf ListBox3.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "25")

        ElseIf ListBox3.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "31")

        ElseIf ListBox3.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "33")

        ElseIf ListBox3.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "36")

        ElseIf ListBox3.SelectedIndex = 7 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "39")

        ElseIf ListBox3.SelectedIndex = 8 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "41")

        ElseIf ListBox3.SelectedIndex = 9 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "45")

        ElseIf ListBox3.SelectedIndex = 10 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", "51")

        End If
    End Sub

    ''' <summary>
    ''' Stores EncoderBlastCodecEnabled as "1" or "0". Form1_Load treats a missing value as enabled.
    ''' On a host without this value, the first load checks the box, which raises this handler and
    ''' writes "1".
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderBlastCodecEnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderBlastCodecEnabled", "0")

        End If
    End Sub

    ''' <summary>
    ''' Stores EncoderH264Enabled and also gates CheckBox14, which writes EncoderH264YUV444, so that
    ''' box is editable only while H.264 is on. Turning H.264 off disables CheckBox14 but keeps its
    ''' checked state and its stored value. Form1_Load applies the same Enabled rule, so the two
    ''' controls stay consistent however the state was reached.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            CheckBox14.Enabled = True
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderH264Enabled", "1")

        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderH264Enabled", "0")
            CheckBox14.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Stores EncoderAV1Enabled as "1" or "0". Form1_Load reads a missing value back as checked,
    ''' and Button1_Click checks this box.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderAV1Enabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderAV1Enabled", "0")

        End If
    End Sub

    ''' <summary>
    ''' Stores AudioEnabled as "1" or "0". As with the codec flags, a missing value is shown as
    ''' checked when the form loads.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "AudioEnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "AudioEnabled", "0")
        End If
    End Sub

    ''' <summary>
    ''' Stores EncoderPNGEnabled as "1" or "0". A missing value loads as checked, and Button1_Click
    ''' also checks it.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderPNGEnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderPNGEnabled", "0")

        End If
    End Sub

    ''' <summary>
    ''' Stores EncoderHEVCEnabled and gates two dependent boxes: CheckBox13 (EncoderHEVCYUV444) and
    ''' CheckBox15 (TopologyHDREnabled) are enabled only while HEVC is on. Disabling them leaves
    ''' their checked state and their stored values untouched. Form1_Load repeats this rule for the
    ''' case where Checked does not change and this handler does not run.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            CheckBox13.Enabled = True
            CheckBox15.Enabled = True
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderHEVCEnabled", "1")

        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderHEVCEnabled", "0")
            CheckBox13.Enabled = False
            CheckBox15.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Writes H264minQP using the same eleven-value table as ListBox3, so index 1 ("10 (default)")
    ''' writes "10" and index 10 writes "51". Button1_Click and Form1_Load both use index 1 as the
    ''' default row.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        If ListBox2.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "1")

        ElseIf ListBox2.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "10")

        ElseIf ListBox2.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "21")

        ElseIf ListBox2.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "25")

        ElseIf ListBox2.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "31")

        ElseIf ListBox2.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "33")

        ElseIf ListBox2.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "36")

        ElseIf ListBox2.SelectedIndex = 7 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "39")

        ElseIf ListBox2.SelectedIndex = 8 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "41")

        ElseIf ListBox2.SelectedIndex = 9 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "45")

        ElseIf ListBox2.SelectedIndex = 10 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", "51")

        End If
    End Sub

    ''' <summary>
    ''' Writes BlastCodecMinQp, where the row index equals the stored number. Index 3 writes "3",
    ''' and the nine rows cover 0 to 8. Row 0 is the default that Form1_Load and Button1_Click
    ''' select.
    ''' </summary>
    Private Sub ListBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox5.SelectedIndexChanged
        If ListBox5.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", "0")

        ElseIf ListBox5.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", "1")

        ElseIf ListBox5.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", "2")

        ElseIf ListBox5.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", "3")

        ElseIf ListBox5.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", "4")

        ElseIf ListBox5.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", "5")

        ElseIf ListBox5.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", "6")

        ElseIf ListBox5.SelectedIndex = 7 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", "7")

        ElseIf ListBox5.SelectedIndex = 8 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", "8")

        End If
    End Sub

    ''' <summary>
    ''' Writes BlastCodecMaxQp with the same index-equals-value table as ListBox5, 0 to 8. Index 0
    ''' is the default row.
    ''' </summary>
    Private Sub ListBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox4.SelectedIndexChanged
        If ListBox4.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", "0")

        ElseIf ListBox4.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", "1")

        ElseIf ListBox4.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", "2")

        ElseIf ListBox4.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", "3")

        ElseIf ListBox4.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", "4")

        ElseIf ListBox4.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", "5")

        ElseIf ListBox4.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", "6")

        ElseIf ListBox4.SelectedIndex = 7 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", "7")

        ElseIf ListBox4.SelectedIndex = 8 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", "8")

        End If
    End Sub

    ''' <summary>
    ''' Writes JpegQualityLow. Indexes 0–7 step down by ten from 100 to 30, index 8 writes "25" (the
    ''' default row), and indexes 9 and 10 write "20" and "10". The eleven branches match the eleven
    ''' designer items one to one.
    ''' </summary>
    Private Sub ListBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox9.SelectedIndexChanged
        If ListBox9.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "100")

        ElseIf ListBox9.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "90")

        ElseIf ListBox9.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "80")

        ElseIf ListBox9.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "70")

        ElseIf ListBox9.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "60")

        ElseIf ListBox9.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "50")

        ElseIf ListBox9.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "40")

        ElseIf ListBox9.SelectedIndex = 7 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "30")

        ElseIf ListBox9.SelectedIndex = 8 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "25")

        ElseIf ListBox9.SelectedIndex = 9 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "20")

        ElseIf ListBox9.SelectedIndex = 10 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", "10")

        End If
    End Sub

    ''' <summary>
    ''' Writes JpegQualityMid. The table matches ListBox9 up to index 6 ("40") and then differs:
    ''' here index 7 is "35" (the default) and index 8 is "30". So the same row number stores
    ''' different values in the two lists; for example, index 7 gives 30 for Low but 35 for Mid.
    ''' </summary>
    Private Sub ListBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox8.SelectedIndexChanged
        If ListBox8.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "100")

        ElseIf ListBox8.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "90")

        ElseIf ListBox8.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "80")

        ElseIf ListBox8.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "70")

        ElseIf ListBox8.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "60")

        ElseIf ListBox8.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "50")

        ElseIf ListBox8.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "40")

        ElseIf ListBox8.SelectedIndex = 7 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "35")

        ElseIf ListBox8.SelectedIndex = 8 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "30")

        ElseIf ListBox8.SelectedIndex = 9 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "20")

        ElseIf ListBox8.SelectedIndex = 10 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", "10")

        End If
    End Sub

    ''' <summary>
    ''' Writes JpegQualityHigh from a ten-row list, 100 down to 10 in steps of ten. Index 1 ("90
    ''' (default)") writes "90". There is no index 10 branch, consistent with the ten designer
    ''' items.
    ''' </summary>
    Private Sub ListBox10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox10.SelectedIndexChanged
        If ListBox10.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "100")

        ElseIf ListBox10.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "90")

        ElseIf ListBox10.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "80")

        ElseIf ListBox10.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "70")

        ElseIf ListBox10.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "60")

        ElseIf ListBox10.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "50")

        ElseIf ListBox10.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "40")

        ElseIf ListBox10.SelectedIndex = 7 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "30")

        ElseIf ListBox10.SelectedIndex = 8 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "20")

        ElseIf ListBox10.SelectedIndex = 9 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", "10")
        End If
    End Sub

    ''' <summary>
    ''' Writes MaxBandwidthKbpsPerMegaPixelSlope from the six rows. The labels are in Mbps but the
    ''' stored numbers are kbps: "1 Mbps" at index 1 writes "1000", and "6,2 Mbps (d)" at index 2
    ''' writes "6200". Form1_Load maps a missing value to index 2.
    ''' </summary>
    Private Sub ListBox11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox11.SelectedIndexChanged
        If ListBox11.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbpsPerMegaPixelSlope", "100")

        ElseIf ListBox11.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbpsPerMegaPixelSlope", "1000")

        ElseIf ListBox11.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbpsPerMegaPixelSlope", "6200")

        ElseIf ListBox11.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbpsPerMegaPixelSlope", "10000")

        ElseIf ListBox11.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbpsPerMegaPixelSlope", "50000")

        ElseIf ListBox11.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbpsPerMegaPixelSlope", "100000")

        End If
    End Sub

    ''' <summary>
    ''' Restores defaults in two stages. First it moves every list and box to its default row or
    ''' state. Each change raises its handler, which writes that default into the policy key; for
    ''' example, ListBox13 index 4 writes "1000000". It then deletes and recreates both the per-user
    ''' Config key and the machine policy Config key, so the values just written are removed and
    ''' both keys end up empty. The indexes chosen here are the ones Form1_Load picks for missing
    ''' values, so a later load shows this same state.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'set the blast settings to default
        ListBox11.SelectedIndex = 2
        ListBox1.SelectedIndex = 2
        ListBox6.SelectedIndex = 1
        ListBox2.SelectedIndex = 1
        ListBox3.SelectedIndex = 6
        ListBox5.SelectedIndex = 0
        ListBox4.SelectedIndex = 0
        ListBox9.SelectedIndex = 8
        ListBox7.SelectedIndex = 0
        ListBox8.SelectedIndex = 7
        ListBox10.SelectedIndex = 1
        ListBox12.SelectedIndex = 1
        ListBox13.SelectedIndex = 4
        ListBox14.SelectedIndex = 2
        ' CheckBox1 is set unchecked and CheckBox8 too, matching Form1_Load, where a missing
        ' EncoderBuildToPNG or EncoderSwitchEnabled leaves those boxes unchecked.
        CheckBox1.Checked = False
        CheckBox2.Checked = True
        ' Checking CheckBox3 and CheckBox7 before CheckBox13–15 runs their handlers first, so the
        ' dependent boxes are enabled again when they are checked below.
        CheckBox3.Checked = True
        CheckBox4.Checked = True
        CheckBox5.Checked = True
        CheckBox6.Checked = True
        CheckBox7.Checked = True
        CheckBox8.Checked = False
        CheckBox9.Checked = True
        CheckBox10.Checked = True
        CheckBox11.Checked = True
        CheckBox13.Checked = True
        CheckBox14.Checked = True
        CheckBox15.Checked = True
        ' With throwOnMissingSubKey set to False, DeleteSubKey does nothing when the key is
        ' absent, and CreateSubKey then leaves an empty key either way. DeleteSubKey removes only
        ' a key that has no child keys. Registry paths are case-insensitive, so the spelling of
        ' the path does not matter.
        My.Computer.Registry.CurrentUser.DeleteSubKey("SOFTWARE\Vmware, Inc.\Vmware Blast\Config", False)
        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\Vmware, Inc.\Vmware Blast\Config")
        ' Because this deletion follows the control changes above, it erases whatever their
        ' handlers wrote. Later reads then find missing values, which Form1_Load maps to the same
        ' default rows.
        My.Computer.Registry.LocalMachine.DeleteSubKey("SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", False)
        My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config")
        ' Thread.Sleep blocks the UI thread for 1700 ms, so Refresh paints the button first. For
        ' that span the button is disabled and shows "Resetting", and afterwards its text and
        ' state are restored.
        Button1.Text = "Resetting"
        Button1.Enabled = False
        Button1.Refresh()
        Threading.Thread.Sleep(1700)
        Button1.Text = "Reset Blast"
        Button1.Enabled = True
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

    End Sub

    ''' <summary>
    ''' UseShellExecute True passes the address to the shell, which opens it in the default browser.
    ''' Under .NET 6 the default is False, and the address would then be treated as an executable
    ''' path.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim objProcess As New System.Diagnostics.Process
        objProcess.StartInfo.FileName = "https://configtool.example"
        objProcess.StartInfo.UseShellExecute = True
        objProcess.Start()
    End Sub

    ''' <summary>
    ''' Opens the log folder under ProgramData through the shell, so it appears in a file-explorer
    ''' window. As with LinkLabel1, UseShellExecute must be True because a folder is not an
    ''' executable. If the folder does not exist, Start throws.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim objProcess As New System.Diagnostics.Process
        objProcess.StartInfo.FileName = "c:\ProgramData\VMware\VMware Blast"
        objProcess.StartInfo.UseShellExecute = True
        objProcess.Start()

    End Sub

    ''' <summary>
    ''' Writes EncoderImageCacheSizeKB in kilobytes, using decimal steps: "2 MB" at index 2 stores
    ''' "2000" and "1 GB" at index 6 stores "1000000". Index 0 stores "0", and index 1 ("256 KB
    ''' (d)") is the default row used by Form1_Load and Button1_Click.
    ''' </summary>
    Private Sub ListBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox6.SelectedIndexChanged
        If ListBox6.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderImageCacheSizeKB", "0")
        ElseIf ListBox6.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderImageCacheSizeKB", "256")
        ElseIf ListBox6.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderImageCacheSizeKB", "2000")
        ElseIf ListBox6.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderImageCacheSizeKB", "16000")
        ElseIf ListBox6.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderImageCacheSizeKB", "32000")
        ElseIf ListBox6.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderImageCacheSizeKB", "256000")
        ElseIf ListBox6.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderImageCacheSizeKB", "1000000")
        End If
    End Sub

    ''' <summary>
    ''' Stores EncoderSwitchEnabled as "1" or "0". Unlike most flags here, Form1_Load treats a
    ''' missing value as off, which matches Button1_Click leaving this box unchecked.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderSwitchEnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderSwitchEnabled", "0")
        End If

    End Sub

    ''' <summary>
    ''' Stores UdpEnabled as "1" or "0". A missing value loads as checked, and Button1_Click checks
    ''' it.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "UdpEnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "UdpEnabled", "0")
        End If
    End Sub

    ''' <summary>
    ''' Builds the initial view from three sources: the process list, the primary-screen size and
    ''' every policy value. Each policy read assigns Checked or SelectedIndex, and those assignments
    ''' raise the handlers above whenever the control actually changes, so loading writes values
    ''' back. On a host with no stored values, every list moves from -1 to its default row and
    ''' writes that default. A checkbox writes only when its new state differs from the designer's
    ''' unchecked state. Most flags count a missing value as on.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' GetProcessesByName takes the process name without the .exe extension and returns an
        ' empty array when no process has that name. Count 0 therefore selects the red "not
        ' running" text.
        Dim p() As Process = Process.GetProcessesByName("VMBlastW")
        If p.Count > 0 Then
            Label19.Text = "VMware Blast is running"
            Label19.ForeColor = Color.Green

        Else
            Label19.Text = "VMware Blast is not running !"
            Label19.ForeColor = Color.Red
        End If

        ' Get the monitor width.
        Dim monitorWidth = Screen.PrimaryScreen.Bounds.Width

        ' Get the monitor height.
        Dim monitorHeight = Screen.PrimaryScreen.Bounds.Height

        ' Assigning the Integer to Text converts it implicitly to its decimal string, such as
        ' 1920. Timer1_Tick repeats this same update every 6500 ms.
        Label20.Text = monitorWidth
        Label21.Text = monitorHeight

        'verify if the values % GPO !!


        Dim EncoderBlastCodecEnabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderBlastCodecEnabled", Nothing)
        ' GetValue returns an Object, so the comparison with 1 is late-bound: both the string "1"
        ' written by the handlers and a numeric 1 match. Or evaluates both sides, and Nothing
        ' compared with 1 is treated as 0. A missing value therefore reaches the True branch only
        ' through the Is Nothing test.
        If EncoderBlastCodecEnabled Is Nothing Or EncoderBlastCodecEnabled = 1 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False

        End If
        ' Sets CheckBox14.Enabled explicitly as well. When the stored value is 0, CheckBox3 stays
        ' unchecked and its handler never runs, so this assignment is what disables the dependent
        ' box.
        Dim EncoderH264Enabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderH264Enabled", Nothing)
        If EncoderH264Enabled Is Nothing Or EncoderH264Enabled = 1 Then
            CheckBox3.Checked = True
            CheckBox14.Enabled = True
        Else
            CheckBox3.Checked = False
            CheckBox14.Enabled = False

        End If
        ' Same pattern for AV1: missing or 1 checks CheckBox4, and any other value, such as "0",
        ' unchecks it.
        Dim EncoderAV1Enabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderAV1Enabled", Nothing)
        If EncoderAV1Enabled Is Nothing Or EncoderAV1Enabled = 1 Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False

        End If
        Dim EncoderPNGEnabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderPNGEnabled", Nothing)
        If EncoderPNGEnabled Is Nothing Or EncoderPNGEnabled = 1 Then
            CheckBox6.Checked = True

        Else
            CheckBox6.Checked = False

        End If
        ' Sets CheckBox13 and CheckBox15 Enabled directly, mirroring CheckBox7_CheckedChanged, for
        ' the case where the HEVC box keeps its designer state and raises no event.
        Dim EncoderHEVCEnabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderHEVCEnabled", Nothing)
        If EncoderHEVCEnabled Is Nothing Or EncoderHEVCEnabled = 1 Then
            CheckBox7.Checked = True
            CheckBox13.Enabled = True
            CheckBox15.Enabled = True

        Else
            CheckBox7.Checked = False
            CheckBox13.Enabled = False
            CheckBox15.Enabled = False
        End If

        ' The test is reversed here: missing or 0 leaves CheckBox1 unchecked, and any other value
        ' checks it. Because the designer state is already unchecked, a missing value raises no
        ' event and writes nothing.
        Dim EncoderBuildToPNG = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderBuildToPNG", Nothing)
        If EncoderBuildToPNG Is Nothing Or EncoderBuildToPNG = 0 Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If

        ' Missing or 1 checks the audio box. A first load on an empty key therefore writes "1"
        ' through CheckBox5_CheckedChanged.
        Dim AudioEnabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "AudioEnabled", Nothing)
        If AudioEnabled Is Nothing Or AudioEnabled = 1 Then
            CheckBox5.Checked = True
        Else
            CheckBox5.Checked = False
        End If

        ' Missing or 1 checks the UDP box. Like the other flags, the stored text "1" compares
        ' equal to the number 1.
        Dim UdpEnabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "UdpEnabled", Nothing)
        If UdpEnabled Is Nothing Or UdpEnabled = 1 Then
            CheckBox9.Checked = True
        Else
            CheckBox9.Checked = False
        End If

        ' Missing or 1 checks CheckBox11, whose handler then stores EncoderCPUControllerEnabled.
        Dim EncoderCPUControllerEnabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderCPUControllerEnabled", Nothing)
        If EncoderCPUControllerEnabled Is Nothing Or EncoderCPUControllerEnabled = 1 Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False


        End If


        ' There is no Is Nothing test here. A missing value compares as 0, so the box stays
        ' unchecked and nothing is written.
        Dim EncoderSwitchEnabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderSwitchEnabled", Nothing)
        If EncoderSwitchEnabled = 1 Then
            CheckBox8.Checked = True
        Else
            CheckBox8.Checked = False
        End If

        ' CheckBox14 can end up checked while disabled, when H.264 is off but this value is
        ' missing or 1, because the Enabled rule and the checked state are set independently.
        Dim EncoderH264YUV444 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderH264YUV444", Nothing)
        If EncoderH264YUV444 Is Nothing Or EncoderH264YUV444 = 1 Then
            CheckBox14.Checked = True
        Else
            CheckBox14.Checked = False
        End If

        Dim EncoderHEVCYUV444 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderHEVCYUV444", Nothing)
        ' Same as above for HEVC: CheckBox13 may be checked while CheckBox7 has disabled it.
        If EncoderHEVCYUV444 Is Nothing Or EncoderHEVCYUV444 = 1 Then
            CheckBox13.Checked = True
        Else
            CheckBox13.Checked = False
        End If


        ' TopologyHDREnabled drives CheckBox15. Missing or 1 checks it, even when HEVC is off and
        ' the box is disabled.
        Dim TopologyHDREnabled = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "TopologyHDREnabled", Nothing)
        If TopologyHDREnabled Is Nothing Or TopologyHDREnabled = 1 Then
            CheckBox15.Checked = True
        Else
            CheckBox15.Checked = False
        End If

        ' Each numeric list selects the row whose stored number matches, and a missing value
        ' selects the default row, here index 2 for 6200. A stored value outside the listed set,
        ' such as 7000, matches no branch, so the list keeps no selection, no handler fires, and
        ' the stored number stays as it is.
        Dim MaxBandwidthKbpsPerMegaPixelSlope = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbpsPerMegaPixelSlope", Nothing)
        If MaxBandwidthKbpsPerMegaPixelSlope Is Nothing Or MaxBandwidthKbpsPerMegaPixelSlope = 6200 Then
            ListBox11.SelectedIndex = 2

        ElseIf MaxBandwidthKbpsPerMegaPixelSlope = 100 Then
            ListBox11.SelectedIndex = 0

        ElseIf MaxBandwidthKbpsPerMegaPixelSlope = 1000 Then
            ListBox11.SelectedIndex = 1

        ElseIf MaxBandwidthKbpsPerMegaPixelSlope = 10000 Then
            ListBox11.SelectedIndex = 3

        ElseIf MaxBandwidthKbpsPerMegaPixelSlope = 50000 Then
            ListBox11.SelectedIndex = 4

        ElseIf MaxBandwidthKbpsPerMegaPixelSlope = 100000 Then
            ListBox11.SelectedIndex = 5

        End If

        ' MaxBandwidthBurstMsec is in milliseconds: missing or 1000 selects row 2, and 250, 500,
        ' 2500, 5000 and 10000 select rows 0, 1, 3, 4 and 5. These are the reverse of ListBox14's
        ' table.
        Dim MaxBandwidthBurstMsec = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthBurstMsec", Nothing)
        If MaxBandwidthBurstMsec Is Nothing Or MaxBandwidthBurstMsec = 1000 Then
            ListBox14.SelectedIndex = 2

        ElseIf MaxBandwidthBurstMsec = 250 Then
            ListBox14.SelectedIndex = 0

        ElseIf MaxBandwidthBurstMsec = 500 Then
            ListBox14.SelectedIndex = 1

        ElseIf MaxBandwidthBurstMsec = 2500 Then
            ListBox14.SelectedIndex = 3

        ElseIf MaxBandwidthBurstMsec = 5000 Then
            ListBox14.SelectedIndex = 4

        ElseIf MaxBandwidthBurstMsec = 10000 Then
            ListBox14.SelectedIndex = 5

        End If

        ' Missing or 1000000 selects row 4 ("1 Gbps (d)"). Row 5 corresponds to 10000000, so the
        ' values are kbps, like the other bandwidth lists.
        Dim MaxBandwidthKbps = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbps", Nothing)
        If MaxBandwidthKbps Is Nothing Or MaxBandwidthKbps = 1000000 Then
            ListBox13.SelectedIndex = 4
        ElseIf MaxBandwidthKbps = 256 Then
            ListBox13.SelectedIndex = 0

        ElseIf MaxBandwidthKbps = 1000 Then
            ListBox13.SelectedIndex = 1

        ElseIf MaxBandwidthKbps = 10000 Then
            ListBox13.SelectedIndex = 2

        ElseIf MaxBandwidthKbps = 100000 Then
            ListBox13.SelectedIndex = 3

        ElseIf MaxBandwidthKbps = 10000000 Then
            ListBox13.SelectedIndex = 5

        End If


        ' Missing or 256 selects row 1. The top row, 6, corresponds to 10000000, the same number
        ' that ListBox13's row 5 stores as the maximum.
        Dim MinBandwidthKbps = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MinBandwidthKbps", Nothing)
        If MinBandwidthKbps Is Nothing Or MinBandwidthKbps = 256 Then
            ListBox12.SelectedIndex = 1

        ElseIf MinBandwidthKbps = 128 Then
            ListBox12.SelectedIndex = 0

        ElseIf MinBandwidthKbps = 512 Then
            ListBox12.SelectedIndex = 2

        ElseIf MinBandwidthKbps = 1000 Then
            ListBox12.SelectedIndex = 3

        ElseIf MinBandwidthKbps = 2000 Then
            ListBox12.SelectedIndex = 4

        ElseIf MinBandwidthKbps = 8000 Then
            ListBox12.SelectedIndex = 5

        ElseIf MinBandwidthKbps = 10000000 Then
            ListBox12.SelectedIndex = 6

        End If

        ' Missing or 30 selects row 2. The remaining branches are the exact reverse of
        ' ListBox1_SelectedIndexChanged, for example 45 selects row 4.
        Dim EncoderMaxFPS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMaxFPS", Nothing)
        If EncoderMaxFPS Is Nothing Or EncoderMaxFPS = 30 Then
            ListBox1.SelectedIndex = 2

        ElseIf EncoderMaxFPS = 10 Then
            ListBox1.SelectedIndex = 0

        ElseIf EncoderMaxFPS = 20 Then
            ListBox1.SelectedIndex = 1

        ElseIf EncoderMaxFPS = 40 Then
            ListBox1.SelectedIndex = 3

        ElseIf EncoderMaxFPS = 45 Then
            ListBox1.SelectedIndex = 4

        ElseIf EncoderMaxFPS = 50 Then
            ListBox1.SelectedIndex = 5
        ElseIf EncoderMaxFPS = 60 Then
            ListBox1.SelectedIndex = 6
        End If



        ' Missing or 256 selects row 1. Zero is tested separately, since only the Is Nothing test
        ' distinguishes a missing value from a stored 0.
        Dim EncoderImageCacheSizeKB = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderImageCacheSizeKB", Nothing)
        If EncoderImageCacheSizeKB Is Nothing Or EncoderImageCacheSizeKB = 256 Then
            ListBox6.SelectedIndex = 1

        ElseIf EncoderImageCacheSizeKB = 0 Then
            ListBox6.SelectedIndex = 0

        ElseIf EncoderImageCacheSizeKB = 2000 Then
            ListBox6.SelectedIndex = 2

        ElseIf EncoderImageCacheSizeKB = 16000 Then
            ListBox6.SelectedIndex = 3

        ElseIf EncoderImageCacheSizeKB = 32000 Then
            ListBox6.SelectedIndex = 4

        ElseIf EncoderImageCacheSizeKB = 256000 Then
            ListBox6.SelectedIndex = 5

        ElseIf EncoderImageCacheSizeKB = 1000000 Then
            ListBox6.SelectedIndex = 6

        End If


        ' Missing or 5 selects row 0 ("5 fps (d)"). The other rows mirror
        ' ListBox7_SelectedIndexChanged, up to 55 at row 6.
        Dim EncoderMinCPUThrottleFPS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMinCPUThrottleFPS", Nothing)
        If EncoderMinCPUThrottleFPS Is Nothing Or EncoderMinCPUThrottleFPS = 5 Then
            ListBox7.SelectedIndex = 0

        ElseIf EncoderMinCPUThrottleFPS = 10 Then
            ListBox7.SelectedIndex = 1

        ElseIf EncoderMinCPUThrottleFPS = 20 Then
            ListBox7.SelectedIndex = 2

        ElseIf EncoderMinCPUThrottleFPS = 30 Then
            ListBox7.SelectedIndex = 3

        ElseIf EncoderMinCPUThrottleFPS = 40 Then
            ListBox7.SelectedIndex = 4

        ElseIf EncoderMinCPUThrottleFPS = 50 Then
            ListBox7.SelectedIndex = 5

        ElseIf EncoderMinCPUThrottleFPS = 55 Then
            ListBox7.SelectedIndex = 6

        End If

        ' The QP and JPEG quality lists map back the same way. Missing or 10 selects row 1, and
        ' any other listed value, such as 21, selects its row of ListBox2.
        Dim H264minQP = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264minQP", Nothing)
        If H264minQP Is Nothing Or H264minQP = 10 Then
            ListBox2.SelectedIndex = 1
        ElseIf H264minQP = 1 Then
            ListBox2.SelectedIndex = 0
        ElseIf H264minQP = 21 Then
            ListBox2.SelectedIndex = 2
        ElseIf H264minQP = 25 Then
            ListBox2.SelectedIndex = 3
        ElseIf H264minQP = 31 Then
            ListBox2.SelectedIndex = 4
        ElseIf H264minQP = 33 Then
            ListBox2.SelectedIndex = 5
        ElseIf H264minQP = 36 Then
            ListBox2.SelectedIndex = 6
        ElseIf H264minQP = 39 Then
            ListBox2.SelectedIndex = 7
        ElseIf H264minQP = 41 Then
            ListBox2.SelectedIndex = 8
        ElseIf H264minQP = 45 Then
            ListBox2.SelectedIndex = 9
        ElseIf H264minQP = 51 Then
            ListBox2.SelectedIndex = 10

        End If

        ' Missing or 36 selects row 6, and any other listed H264maxQP selects its row of ListBox3.
        Dim H264maxQP = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "H264maxQP", Nothing)
        If H264maxQP Is Nothing Or H264maxQP = 36 Then
            ListBox3.SelectedIndex = 6
        ElseIf H264maxQP = 1 Then
            ListBox3.SelectedIndex = 0
        ElseIf H264maxQP = 10 Then
            ListBox3.SelectedIndex = 1
        ElseIf H264maxQP = 21 Then
            ListBox3.SelectedIndex = 2
        ElseIf H264maxQP = 25 Then
            ListBox3.SelectedIndex = 3
        ElseIf H264maxQP = 31 Then
            ListBox3.SelectedIndex = 4
        ElseIf H264maxQP = 33 Then
            ListBox3.SelectedIndex = 5
        ElseIf H264maxQP = 39 Then
            ListBox3.SelectedIndex = 7
        ElseIf H264maxQP = 41 Then
            ListBox3.SelectedIndex = 8
        ElseIf H264maxQP = 45 Then
            ListBox3.SelectedIndex = 9
        ElseIf H264maxQP = 51 Then
            ListBox3.SelectedIndex = 10

        End If
        Dim BlastCodecMinQp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMinQp", Nothing)
        ' Missing or 0 selects row 0. A stored value from 1 to 8 selects the row of that number.
        If BlastCodecMinQp Is Nothing Or BlastCodecMinQp = 0 Then
            ListBox5.SelectedIndex = 0
        ElseIf BlastCodecMinQp = 1 Then
            ListBox5.SelectedIndex = 1
        ElseIf BlastCodecMinQp = 2 Then
            ListBox5.SelectedIndex = 2
        ElseIf BlastCodecMinQp = 3 Then
            ListBox5.SelectedIndex = 3
        ElseIf BlastCodecMinQp = 4 Then
            ListBox5.SelectedIndex = 4
        ElseIf BlastCodecMinQp = 5 Then
            ListBox5.SelectedIndex = 5
        ElseIf BlastCodecMinQp = 6 Then
            ListBox5.SelectedIndex = 6
        ElseIf BlastCodecMinQp = 7 Then
            ListBox5.SelectedIndex = 7
        ElseIf BlastCodecMinQp = 8 Then
            ListBox5.SelectedIndex = 8
        End If

        Dim BlastCodecMaxQp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "BlastCodecMaxQp", Nothing)
        ' Missing or 0 selects row 0 of ListBox4, and 1 to 8 select the row of that number.
        If BlastCodecMaxQp Is Nothing Or BlastCodecMaxQp = 0 Then
            ListBox4.SelectedIndex = 0
        ElseIf BlastCodecMaxQp = 1 Then
            ListBox4.SelectedIndex = 1
        ElseIf BlastCodecMaxQp = 2 Then
            ListBox4.SelectedIndex = 2
        ElseIf BlastCodecMaxQp = 3 Then
            ListBox4.SelectedIndex = 3
        ElseIf BlastCodecMaxQp = 4 Then
            ListBox4.SelectedIndex = 4
        ElseIf BlastCodecMaxQp = 5 Then
            ListBox4.SelectedIndex = 5
        ElseIf BlastCodecMaxQp = 6 Then
            ListBox4.SelectedIndex = 6
        ElseIf BlastCodecMaxQp = 7 Then
            ListBox4.SelectedIndex = 7
        ElseIf BlastCodecMaxQp = 8 Then
            ListBox4.SelectedIndex = 8
        End If

        Dim JpegQualityLow = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityLow", Nothing)
        ' Missing or 25 selects row 8, the default row of the Low list.
        If JpegQualityLow Is Nothing Or JpegQualityLow = 25 Then
            ListBox9.SelectedIndex = 8
        ElseIf JpegQualityLow = 100 Then
            ListBox9.SelectedIndex = 0
        ElseIf JpegQualityLow = 90 Then
            ListBox9.SelectedIndex = 1
        ElseIf JpegQualityLow = 80 Then
            ListBox9.SelectedIndex = 2
        ElseIf JpegQualityLow = 70 Then
            ListBox9.SelectedIndex = 3
        ElseIf JpegQualityLow = 60 Then
            ListBox9.SelectedIndex = 4
        ElseIf JpegQualityLow = 50 Then
            ListBox9.SelectedIndex = 5
        ElseIf JpegQualityLow = 40 Then
            ListBox9.SelectedIndex = 6
        ElseIf JpegQualityLow = 30 Then
            ListBox9.SelectedIndex = 7
        ElseIf JpegQualityLow = 20 Then
            ListBox9.SelectedIndex = 9
        ElseIf JpegQualityLow = 10 Then
            ListBox9.SelectedIndex = 10
        End If

        Dim JpegQualityMid = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityMid", Nothing)
        ' Missing or 35 selects row 7. Row 7 is the default here but not in the Low list, where it
        ' means 30.
        If JpegQualityMid Is Nothing Or JpegQualityMid = 35 Then
            ListBox8.SelectedIndex = 7
        ElseIf JpegQualityMid = 100 Then
            ListBox8.SelectedIndex = 0
        ElseIf JpegQualityMid = 90 Then
            ListBox8.SelectedIndex = 1
        ElseIf JpegQualityMid = 80 Then
            ListBox8.SelectedIndex = 2
        ElseIf JpegQualityMid = 70 Then
            ListBox8.SelectedIndex = 3
        ElseIf JpegQualityMid = 60 Then
            ListBox8.SelectedIndex = 4
        ElseIf JpegQualityMid = 50 Then
            ListBox8.SelectedIndex = 5
        ElseIf JpegQualityMid = 40 Then
            ListBox8.SelectedIndex = 6
        ElseIf JpegQualityMid = 30 Then
            ListBox8.SelectedIndex = 8
        ElseIf JpegQualityMid = 20 Then
            ListBox8.SelectedIndex = 9
        ElseIf JpegQualityMid = 10 Then
            ListBox8.SelectedIndex = 10
        End If

        Dim JpegQualityHigh = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "JpegQualityHigh", Nothing)
        ' Missing or 90 selects row 1 of the ten-row High list.
        If JpegQualityHigh Is Nothing Or JpegQualityHigh = 90 Then
            ListBox10.SelectedIndex = 1
        ElseIf JpegQualityHigh = 100 Then
            ListBox10.SelectedIndex = 0
        ElseIf JpegQualityHigh = 80 Then
            ListBox10.SelectedIndex = 2
        ElseIf JpegQualityHigh = 70 Then
            ListBox10.SelectedIndex = 3
        ElseIf JpegQualityHigh = 60 Then
            ListBox10.SelectedIndex = 4
        ElseIf JpegQualityHigh = 50 Then
            ListBox10.SelectedIndex = 5
        ElseIf JpegQualityHigh = 40 Then
            ListBox10.SelectedIndex = 6
        ElseIf JpegQualityHigh = 30 Then
            ListBox10.SelectedIndex = 7
        ElseIf JpegQualityHigh = 20 Then
            ListBox10.SelectedIndex = 8
        ElseIf JpegQualityHigh = 10 Then
            ListBox10.SelectedIndex = 9
        End If

    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter

    End Sub

    ''' <summary>
    ''' Writes MinBandwidthKbps in kbps: indexes 0–6 map to 128, 256, 512, 1000, 2000, 8000 and
    ''' 10000000. "10 Gbps" at index 6 is 10000000 kbps, and index 1 is the default row.
    ''' </summary>
    Private Sub ListBox12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox12.SelectedIndexChanged
        If ListBox12.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MinBandwidthKbps", "128")

        ElseIf ListBox12.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MinBandwidthKbps", "256")

        ElseIf ListBox12.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MinBandwidthKbps", "512")

        ElseIf ListBox12.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MinBandwidthKbps", "1000")

        ElseIf ListBox12.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MinBandwidthKbps", "2000")

        ElseIf ListBox12.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MinBandwidthKbps", "8000")

        ElseIf ListBox12.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MinBandwidthKbps", "10000000")

        End If
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click

    End Sub

    ''' <summary>
    ''' Stores EncoderCPUControllerEnabled as "1" or "0". A missing value loads as checked.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderCPUControllerEnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderCPUControllerEnabled", "0")
        End If

    End Sub

    ''' <summary>
    ''' Writes EncoderMinCPUThrottleFPS: indexes 0–6 map to 5, 10, 20, 30, 40, 50 and 55. Row 0 ("5
    ''' fps (d)") is the default row used by Form1_Load and Button1_Click.
    ''' </summary>
    Private Sub ListBox7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox7.SelectedIndexChanged
        If ListBox7.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMinCPUThrottleFPS", "5")

        ElseIf ListBox7.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMinCPUThrottleFPS", "10")

        ElseIf ListBox7.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMinCPUThrottleFPS", "20")

        ElseIf ListBox7.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMinCPUThrottleFPS", "30")

        ElseIf ListBox7.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMinCPUThrottleFPS", "40")

        ElseIf ListBox7.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMinCPUThrottleFPS", "50")

        ElseIf ListBox7.SelectedIndex = 6 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderMinCPUThrottleFPS", "55")

        End If
    End Sub

    ''' <summary>
    ''' Writes MaxBandwidthKbps: indexes 0–5 map to 256, 1000, 10000, 100000, 1000000 and 10000000
    ''' kbps, matching the labels from "256 Kbps" to "10 Gbps". Index 4 is the default row.
    ''' </summary>
    Private Sub ListBox13_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox13.SelectedIndexChanged
        If ListBox13.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbps", "256")

        ElseIf ListBox13.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbps", "1000")

        ElseIf ListBox13.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbps", "10000")

        ElseIf ListBox13.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbps", "100000")

        ElseIf ListBox13.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbps", "1000000")

        ElseIf ListBox13.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthKbps", "10000000")

        End If
    End Sub

    ''' <summary>
    ''' Changes only the window, not the registry. Checked sets 65% opacity. Form.Opacity limits
    ''' values above 1.0 to 1.0, so assigning 100 gives a fully opaque window.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then
            Me.Opacity = 0.65
        Else
            Me.Opacity = 100
        End If
    End Sub

    ''' <summary>
    ''' Stores EncoderH264YUV444 as "1" or "0". Code in Form1_Load and Button1_Click can change
    ''' Checked while the box is disabled, and this handler still writes in that case.
    ''' </summary>
    Private Sub CheckBox14_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderH264YUV444", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderH264YUV444", "0")
        End If
    End Sub

    ''' <summary>
    ''' Stores EncoderHEVCYUV444 as "1" or "0". Whether the box is enabled depends on the HEVC
    ''' checkbox.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderHEVCYUV444", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "EncoderHEVCYUV444", "0")
        End If
    End Sub

    ''' <summary>
    ''' Stores TopologyHDREnabled as "1" or "0". Like CheckBox13, it is enabled only while HEVC is
    ''' on.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox15.CheckedChanged
        If CheckBox15.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "TopologyHDREnabled", "1")
        Else
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "TopologyHDREnabled", "0")
        End If
    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click

    End Sub

    ''' <summary>
    ''' Runs every 6500 ms, because Timer1 is enabled in the designer with that interval. It rereads
    ''' Screen.PrimaryScreen on each tick rather than caching the size, so a resolution change
    ''' appears in Label20 and Label21 within one interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Get the monitor width.
        Dim monitorWidth = Screen.PrimaryScreen.Bounds.Width

        ' Get the monitor height.
        Dim monitorHeight = Screen.PrimaryScreen.Bounds.Height

        Label20.Text = monitorWidth
        Label21.Text = monitorHeight
    End Sub

    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles Label17.Click

    End Sub

    ''' <summary>
    ''' Writes MaxBandwidthBurstMsec in milliseconds: indexes 0–5 map to 250, 500, 1000, 2500, 5000
    ''' and 10000. Index 2 ("1000 ms (d)") is the default row selected by Button1_Click and
    ''' Form1_Load.
    ''' </summary>
    Private Sub ListBox14_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox14.SelectedIndexChanged
        If ListBox14.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthBurstMsec", "250")

        ElseIf ListBox14.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthBurstMsec", "500")

        ElseIf ListBox14.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthBurstMsec", "1000")

        ElseIf ListBox14.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthBurstMsec", "2500")

        ElseIf ListBox14.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthBurstMsec", "5000")

        ElseIf ListBox14.SelectedIndex = 5 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config", "MaxBandwidthBurstMsec", "10000")

        End If
    End Sub
End Class

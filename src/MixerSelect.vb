Imports NAudio.Wave

Public Class MixerSelect

    'Lists the computer's sound input devices, with the chosen one selected
    Private Sub MixerSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        ' NAudio numbers input devices from 0 to DeviceCount - 1, and only each device's product
        ' name is listed, so the choice is kept by name rather than by index.
        For i As Integer = 0 To WaveIn.DeviceCount - 1
            ListBox1.Items.Add(WaveIn.GetCapabilities(i).ProductName)
        Next
        ' A saved name that matches no listed device leaves nothing selected, so OK then keeps the
        ' old setting. With two devices of the same name, the first one is picked.
        ListBox1.SelectedItem = My.Settings.selectedMixer
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem IsNot Nothing Then
            My.Settings.selectedMixer = ListBox1.SelectedItem
            My.Settings.Save()
        End If
        Me.Close()
    End Sub
End Class

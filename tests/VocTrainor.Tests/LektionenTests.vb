Imports VocTrainor

Public Class LektionenTests
    <Fact>
    Sub LektionNeu_LegtLektionUndNeueSpracheAn()
        Dim F = NeuesForm1()
        Using Dialog As New LektionNeu("")
            Dialog.Show()
            Dialog.TextBox1.Text = "Tiere"
            Dialog.ComboBox1.Text = "Klingonisch"
            Assert.False(Dialog.Button1.Enabled)
            Dialog.TextBox2.Text = "Haustiere"
            Assert.True(Dialog.Button1.Enabled)
            Dialog.Button1.PerformClick()
        End Using
        Assert.Equal({"Tiere|Haustiere|Klingonisch"}, File.ReadAllLines(Datei(F, "Lektionen.ini")))
        Assert.Contains("Klingonisch", File.ReadAllLines(Datei(F, "Sprachen.ini")))
        Assert.Equal("Tiere", F.ListBox1.SelectedItem)
    End Sub
End Class

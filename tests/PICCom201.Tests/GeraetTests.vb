Public Class GeraetTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Oberflaeche.Tun(Sub() F.G_Disconnect())
        Geraet_Stoppen()
    End Sub

    <Fact>
    Public Sub Verbinden_findet_Modell_und_liest_automatisch()
        Dim Meldungen = Verbunden()
        Oberflaeche.Tun(Sub()
                            Assert.Empty(Meldungen)
                            Assert.True(F.S_Geraet_connected.Checked)
                            Assert.Equal("Lader L12", F.LGName.Text)
                            Assert.Equal("1407G03", F.LProject_G1.Text)
                            Assert.Equal("01.02.00", F.LSWV_G1.Text)
                            Assert.True(F.S_Geraet_geladen.Checked)
                            Assert.Equal("10 A", F.TB_I12.Text)
                            Assert.Equal(100D, F.NUD_I12.Value)
                            Assert.Contains(F.TP_Realtime, F.TC1.TabPages.Cast(Of TabPage))
                        End Sub)
    End Sub

End Class

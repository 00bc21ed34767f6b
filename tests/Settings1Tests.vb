Imports System.Reflection

''' <summary>設定１ screens: 新規ゲーム, 本数設定, 確率調整, ドラム画像, 動作, サウンド, マイク.</summary>
Public Class Settings1Tests

    <Fact>
    Public Sub DrumImageIsSavedAsAStripThatWraps()
        FreshGame()
        Dim src = IO.Path.Combine(TestFolder.Dir, "sym.png")
        Using b As New Bitmap(10, 80)
            For i = 0 To 7
                Using g = Graphics.FromImage(b)
                    g.FillRectangle(New SolidBrush(Color.FromArgb(30 * i, 0, 0)), 0, 10 * i, 10, 10)
                End Using
            Next
            b.Save(src, Imaging.ImageFormat.Png)
        End Using
        DrmSetFlg = 1
        Using ans As New MsgAnswer()
            Dim f As New S_rnd3()
            f.Show()
            GetType(S_rnd3).GetField("Fnm", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, src)
            f.CK1.Checked = True
            f.CmdUpd.PerformClick()
            Assert.Contains(ans.Shown, Function(s) s.Contains("登録しました。"))
        End Using
        Using strip = Image.FromFile(IO.Path.Combine(TestFolder.Dir, "drmwork2.bmp"))
            Assert.Equal(New Size(DRM_W, DRM_H * 10), strip.Size)
            Dim b = CType(strip, Bitmap)
            Assert.Equal(b.GetPixel(DRM_W \ 2, DRM_H \ 2), b.GetPixel(DRM_W \ 2, DRM_H * 8 + DRM_H \ 2))
            Assert.Equal(b.GetPixel(DRM_W \ 2, DRM_H + DRM_H \ 2), b.GetPixel(DRM_W \ 2, DRM_H * 9 + DRM_H \ 2))
            Assert.NotEqual(b.GetPixel(DRM_W \ 2, DRM_H \ 2), b.GetPixel(DRM_W \ 2, DRM_H + DRM_H \ 2))
        End Using
        DrmUse3 = False
        KanRead1()
        Assert.True(DrmUse3)
    End Sub
End Class

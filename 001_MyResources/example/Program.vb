' Looks up a few glyphs through the resource module and prints each name with its size.
Module Program
    Sub Main()
        Dim glyphs As New Dictionary(Of String, System.Drawing.Bitmap) From {
            {"buttonA", Global.My.Resources.buttonA},
            {"colorRed", Global.My.Resources.colorRed},
            {"medalAssassin", Global.My.Resources.medalAssassin},
            {"weaponSword", Global.My.Resources.weaponSword}
        }
        For Each glyph In glyphs
            Console.WriteLine("{0}: {1} x {2}", glyph.Key, glyph.Value.Width, glyph.Value.Height)
        Next
    End Sub
End Module

Imports System.Drawing
Imports System.Reflection
Imports Xunit

Public Class ResourceTests
    <Fact>
    Public Sub EveryGlyphPropertyReturnsABitmap()
        ' This collects the non-public static Bitmap properties by reflection. The count of 136
        ' pins the set, and each getter must return a Bitmap.
        Dim glyphs = GetType(Global.My.Resources.Resources).GetProperties(BindingFlags.Static Or BindingFlags.NonPublic).Where(Function(p) p.PropertyType Is GetType(Bitmap)).ToList()
        Assert.Equal(136, glyphs.Count)
        Assert.All(glyphs, Sub(glyph) Assert.IsType(Of Bitmap)(glyph.GetValue(Nothing)))
    End Sub
End Class

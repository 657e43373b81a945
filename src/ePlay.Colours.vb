Imports WMPLib

Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the drop-down's selected colour into SelColr, sending Empty, Transparent and White to
    ''' Black. Each test is a separate If, not ElseIf, so every comparison runs on each call. Named
    ''' colours never compare equal to one another, so at most one assignment fires and the order of
    ''' the lines does not change the result.
    ''' </summary>
    Private Sub GetCMBcolorT()
        ' Color's = operator compares the name and known-colour identity as well as the ARGB
        ' value. A colour built with Color.FromArgb(255, 255, 255) matches none of these lines,
        ' even though its channels equal White's. In that case, and for any system colour not
        ' listed here, SelColr keeps whatever value it held before the call.
        If mkcWatchCol.SelectedColor = Color.AliceBlue Then SelColr = Color.AliceBlue
        ' Every If in the method reads mkcWatchCol.SelectedColor afresh, 141 reads per call, and
        ' none of them stops early, so a match found here does not skip the remaining tests. The
        ' lines run alphabetically by Color property name, so checking whether a colour is handled
        ' means searching for its name rather than reasoning about its position.
        If mkcWatchCol.SelectedColor = Color.AntiqueWhite Then SelColr = Color.AntiqueWhite
        ' Aqua and Cyan share the ARGB value FF00FFFF but carry different known-colour identities,
        ' so Color.Aqua = Color.Cyan is False. Selecting Cyan makes this test False and leaves the
        ' match to the Cyan line further down. SelColr then holds Cyan, not Aqua, even though both
        ' draw identically.
        If mkcWatchCol.SelectedColor = Color.Aqua Then SelColr = Color.Aqua
        If mkcWatchCol.SelectedColor = Color.Aquamarine Then SelColr = Color.Aquamarine
        ' SelColr is written in this method but never read, so the result reaches the rest of the
        ' form only through that field. Any code that needs SelColr to match the current drop-down
        ' selection must call this method after the selection changes and before using the field.
        If mkcWatchCol.SelectedColor = Color.Azure Then SelColr = Color.Azure
        If mkcWatchCol.SelectedColor = Color.Beige Then SelColr = Color.Beige
        If mkcWatchCol.SelectedColor = Color.Bisque Then SelColr = Color.Bisque
        ' Black maps to itself here, and Empty, Transparent and White are also turned into Black
        ' elsewhere in the method. After the call, a Black SelColr cannot tell a caller which of
        ' those four selections produced it. Code that must tell them apart has to read
        ' mkcWatchCol.SelectedColor directly.
        If mkcWatchCol.SelectedColor = Color.Black Then SelColr = Color.Black
        If mkcWatchCol.SelectedColor = Color.BlanchedAlmond Then SelColr = Color.BlanchedAlmond
        If mkcWatchCol.SelectedColor = Color.Blue Then SelColr = Color.Blue
        If mkcWatchCol.SelectedColor = Color.BlueViolet Then SelColr = Color.BlueViolet
        If mkcWatchCol.SelectedColor = Color.Brown Then SelColr = Color.Brown
        If mkcWatchCol.SelectedColor = Color.BurlyWood Then SelColr = Color.BurlyWood
        If mkcWatchCol.SelectedColor = Color.CadetBlue Then SelColr = Color.CadetBlue
        If mkcWatchCol.SelectedColor = Color.Chartreuse Then SelColr = Color.Chartreuse
        If mkcWatchCol.SelectedColor = Color.Chocolate Then SelColr = Color.Chocolate
        If mkcWatchCol.SelectedColor = Color.Coral Then SelColr = Color.Coral
        If mkcWatchCol.SelectedColor = Color.CornflowerBlue Then SelColr = Color.CornflowerBlue
        If mkcWatchCol.SelectedColor = Color.Cornsilk Then SelColr = Color.Cornsilk
        If mkcWatchCol.SelectedColor = Color.Crimson Then SelColr = Color.Crimson
        ' A Cyan selection lands here, as the Aqua note explains. The stored value keeps Cyan's
        ' identity, so later code that compares SelColr with Color.Aqua using = gets False.
        If mkcWatchCol.SelectedColor = Color.Cyan Then SelColr = Color.Cyan
        If mkcWatchCol.SelectedColor = Color.DarkBlue Then SelColr = Color.DarkBlue
        If mkcWatchCol.SelectedColor = Color.DarkCyan Then SelColr = Color.DarkCyan
        If mkcWatchCol.SelectedColor = Color.DarkGoldenrod Then SelColr = Color.DarkGoldenrod
        ' Names do not order brightness: DarkGray is (169,169,169), while Gray, further down, is
        ' (128,128,128), so DarkGray is the lighter of the two.
        If mkcWatchCol.SelectedColor = Color.DarkGray Then SelColr = Color.DarkGray
        If mkcWatchCol.SelectedColor = Color.DarkGreen Then SelColr = Color.DarkGreen
        If mkcWatchCol.SelectedColor = Color.DarkKhaki Then SelColr = Color.DarkKhaki
        If mkcWatchCol.SelectedColor = Color.DarkMagenta Then SelColr = Color.DarkMagenta
        If mkcWatchCol.SelectedColor = Color.DarkOliveGreen Then SelColr = Color.DarkOliveGreen
        If mkcWatchCol.SelectedColor = Color.DarkOrange Then SelColr = Color.DarkOrange
        If mkcWatchCol.SelectedColor = Color.DarkOrchid Then SelColr = Color.DarkOrchid
        If mkcWatchCol.SelectedColor = Color.DarkRed Then SelColr = Color.DarkRed
        If mkcWatchCol.SelectedColor = Color.DarkSalmon Then SelColr = Color.DarkSalmon
        If mkcWatchCol.SelectedColor = Color.DarkSeaGreen Then SelColr = Color.DarkSeaGreen
        If mkcWatchCol.SelectedColor = Color.DarkSlateBlue Then SelColr = Color.DarkSlateBlue
        If mkcWatchCol.SelectedColor = Color.DarkSlateGray Then SelColr = Color.DarkSlateGray
        If mkcWatchCol.SelectedColor = Color.DarkTurquoise Then SelColr = Color.DarkTurquoise
        If mkcWatchCol.SelectedColor = Color.DarkViolet Then SelColr = Color.DarkViolet
        If mkcWatchCol.SelectedColor = Color.DeepPink Then SelColr = Color.DeepPink
        If mkcWatchCol.SelectedColor = Color.DeepSkyBlue Then SelColr = Color.DeepSkyBlue
        ' DimGray is (105,105,105), darker than both Gray and DarkGray. Sorted from dark to light,
        ' the order is DimGray, Gray, DarkGray, which the alphabetical list hides. Each is stored
        ' exactly as picked, with no adjustment on the way into SelColr.
        If mkcWatchCol.SelectedColor = Color.DimGray Then SelColr = Color.DimGray
        If mkcWatchCol.SelectedColor = Color.DodgerBlue Then SelColr = Color.DodgerBlue
        ' Color.Empty is the value of an uninitialised Color, so this catches a drop-down with
        ' nothing selected. It maps to Black rather than storing Empty. Black itself is already
        ' handled on its own line above.
        If mkcWatchCol.SelectedColor = Color.Empty Then SelColr = Color.Black
        ' The alphabetical run resumes here. Every line has one shape, testing Color.X and
        ' assigning Color.X, so a named colour that should be kept as chosen needs its own line. A
        ' mistyped pair, for example testing Coral but assigning Crimson, compiles and runs
        ' without complaint, so a new line should be checked against its neighbours.
        If mkcWatchCol.SelectedColor = Color.Firebrick Then SelColr = Color.Firebrick
        If mkcWatchCol.SelectedColor = Color.FloralWhite Then SelColr = Color.FloralWhite
        If mkcWatchCol.SelectedColor = Color.ForestGreen Then SelColr = Color.ForestGreen
        ' Fuchsia and Magenta are a second pair with identical channels, both FFFF00FF, and
        ' distinct identities. A Fuchsia selection matches this line alone and is stored as
        ' Fuchsia, while the Magenta line below stays False for it.
        If mkcWatchCol.SelectedColor = Color.Fuchsia Then SelColr = Color.Fuchsia
        If mkcWatchCol.SelectedColor = Color.Gainsboro Then SelColr = Color.Gainsboro
        If mkcWatchCol.SelectedColor = Color.GhostWhite Then SelColr = Color.GhostWhite
        If mkcWatchCol.SelectedColor = Color.Gold Then SelColr = Color.Gold
        If mkcWatchCol.SelectedColor = Color.Goldenrod Then SelColr = Color.Goldenrod
        If mkcWatchCol.SelectedColor = Color.Gray Then SelColr = Color.Gray
        ' Color.Green is (0,128,0), half-strength green, and the full (0,255,0) is Color.Lime
        ' further down. Both are listed and kept separately, so picking Green never yields Lime's
        ' brighter value.
        If mkcWatchCol.SelectedColor = Color.Green Then SelColr = Color.Green
        If mkcWatchCol.SelectedColor = Color.GreenYellow Then SelColr = Color.GreenYellow
        If mkcWatchCol.SelectedColor = Color.Honeydew Then SelColr = Color.Honeydew
        If mkcWatchCol.SelectedColor = Color.HotPink Then SelColr = Color.HotPink
        If mkcWatchCol.SelectedColor = Color.IndianRed Then SelColr = Color.IndianRed
        If mkcWatchCol.SelectedColor = Color.Indigo Then SelColr = Color.Indigo
        If mkcWatchCol.SelectedColor = Color.Ivory Then SelColr = Color.Ivory
        If mkcWatchCol.SelectedColor = Color.Khaki Then SelColr = Color.Khaki
        If mkcWatchCol.SelectedColor = Color.Lavender Then SelColr = Color.Lavender
        If mkcWatchCol.SelectedColor = Color.LavenderBlush Then SelColr = Color.LavenderBlush
        If mkcWatchCol.SelectedColor = Color.LawnGreen Then SelColr = Color.LawnGreen
        If mkcWatchCol.SelectedColor = Color.LemonChiffon Then SelColr = Color.LemonChiffon
        If mkcWatchCol.SelectedColor = Color.LightBlue Then SelColr = Color.LightBlue
        If mkcWatchCol.SelectedColor = Color.LightCoral Then SelColr = Color.LightCoral
        If mkcWatchCol.SelectedColor = Color.LightCyan Then SelColr = Color.LightCyan
        If mkcWatchCol.SelectedColor = Color.LightGoldenrodYellow Then SelColr = Color.LightGoldenrodYellow
        ' LightGray is (211,211,211), and with DimGray, DarkGray, Gray, Gainsboro and Silver it
        ' forms a set of greys spread across the alphabet. Finding every grey this method handles
        ' means searching on several names, not one.
        If mkcWatchCol.SelectedColor = Color.LightGray Then SelColr = Color.LightGray
        If mkcWatchCol.SelectedColor = Color.LightGreen Then SelColr = Color.LightGreen
        If mkcWatchCol.SelectedColor = Color.LightPink Then SelColr = Color.LightPink
        If mkcWatchCol.SelectedColor = Color.LightSalmon Then SelColr = Color.LightSalmon
        If mkcWatchCol.SelectedColor = Color.LightSeaGreen Then SelColr = Color.LightSeaGreen
        If mkcWatchCol.SelectedColor = Color.LightSkyBlue Then SelColr = Color.LightSkyBlue
        If mkcWatchCol.SelectedColor = Color.LightSlateGray Then SelColr = Color.LightSlateGray
        If mkcWatchCol.SelectedColor = Color.LightSteelBlue Then SelColr = Color.LightSteelBlue
        If mkcWatchCol.SelectedColor = Color.LightYellow Then SelColr = Color.LightYellow
        If mkcWatchCol.SelectedColor = Color.Lime Then SelColr = Color.Lime
        If mkcWatchCol.SelectedColor = Color.LimeGreen Then SelColr = Color.LimeGreen
        If mkcWatchCol.SelectedColor = Color.Linen Then SelColr = Color.Linen
        ' Magenta stores Magenta even though its channels equal Fuchsia's. Two selections that
        ' paint the same can therefore leave SelColr holding values that the = operator reports as
        ' different.
        If mkcWatchCol.SelectedColor = Color.Magenta Then SelColr = Color.Magenta
        If mkcWatchCol.SelectedColor = Color.Maroon Then SelColr = Color.Maroon
        If mkcWatchCol.SelectedColor = Color.MediumAquamarine Then SelColr = Color.MediumAquamarine
        If mkcWatchCol.SelectedColor = Color.MediumBlue Then SelColr = Color.MediumBlue
        If mkcWatchCol.SelectedColor = Color.MediumOrchid Then SelColr = Color.MediumOrchid
        If mkcWatchCol.SelectedColor = Color.MediumPurple Then SelColr = Color.MediumPurple
        If mkcWatchCol.SelectedColor = Color.MediumSeaGreen Then SelColr = Color.MediumSeaGreen
        If mkcWatchCol.SelectedColor = Color.MediumSlateBlue Then SelColr = Color.MediumSlateBlue
        If mkcWatchCol.SelectedColor = Color.MediumSpringGreen Then SelColr = Color.MediumSpringGreen
        If mkcWatchCol.SelectedColor = Color.MediumTurquoise Then SelColr = Color.MediumTurquoise
        If mkcWatchCol.SelectedColor = Color.MediumVioletRed Then SelColr = Color.MediumVioletRed
        If mkcWatchCol.SelectedColor = Color.MidnightBlue Then SelColr = Color.MidnightBlue
        If mkcWatchCol.SelectedColor = Color.MintCream Then SelColr = Color.MintCream
        If mkcWatchCol.SelectedColor = Color.MistyRose Then SelColr = Color.MistyRose
        If mkcWatchCol.SelectedColor = Color.Moccasin Then SelColr = Color.Moccasin
        If mkcWatchCol.SelectedColor = Color.NavajoWhite Then SelColr = Color.NavajoWhite
        ' Navy (0,0,128), DarkBlue (0,0,139) and MediumBlue (0,0,205) are close blues with
        ' different channels and names. Each has its own line, so SelColr keeps the exact shade
        ' picked.
        If mkcWatchCol.SelectedColor = Color.Navy Then SelColr = Color.Navy
        If mkcWatchCol.SelectedColor = Color.OldLace Then SelColr = Color.OldLace
        If mkcWatchCol.SelectedColor = Color.Olive Then SelColr = Color.Olive
        If mkcWatchCol.SelectedColor = Color.OliveDrab Then SelColr = Color.OliveDrab
        If mkcWatchCol.SelectedColor = Color.Orange Then SelColr = Color.Orange
        If mkcWatchCol.SelectedColor = Color.OrangeRed Then SelColr = Color.OrangeRed
        If mkcWatchCol.SelectedColor = Color.Orchid Then SelColr = Color.Orchid
        If mkcWatchCol.SelectedColor = Color.PaleGoldenrod Then SelColr = Color.PaleGoldenrod
        If mkcWatchCol.SelectedColor = Color.PaleGreen Then SelColr = Color.PaleGreen
        If mkcWatchCol.SelectedColor = Color.PaleTurquoise Then SelColr = Color.PaleTurquoise
        If mkcWatchCol.SelectedColor = Color.PaleVioletRed Then SelColr = Color.PaleVioletRed
        If mkcWatchCol.SelectedColor = Color.PapayaWhip Then SelColr = Color.PapayaWhip
        If mkcWatchCol.SelectedColor = Color.PeachPuff Then SelColr = Color.PeachPuff
        If mkcWatchCol.SelectedColor = Color.Peru Then SelColr = Color.Peru
        If mkcWatchCol.SelectedColor = Color.Pink Then SelColr = Color.Pink
        If mkcWatchCol.SelectedColor = Color.Plum Then SelColr = Color.Plum
        If mkcWatchCol.SelectedColor = Color.PowderBlue Then SelColr = Color.PowderBlue
        If mkcWatchCol.SelectedColor = Color.Purple Then SelColr = Color.Purple
        If mkcWatchCol.SelectedColor = Color.Red Then SelColr = Color.Red
        If mkcWatchCol.SelectedColor = Color.RosyBrown Then SelColr = Color.RosyBrown
        If mkcWatchCol.SelectedColor = Color.RoyalBlue Then SelColr = Color.RoyalBlue
        If mkcWatchCol.SelectedColor = Color.SaddleBrown Then SelColr = Color.SaddleBrown
        If mkcWatchCol.SelectedColor = Color.Salmon Then SelColr = Color.Salmon
        If mkcWatchCol.SelectedColor = Color.SandyBrown Then SelColr = Color.SandyBrown
        If mkcWatchCol.SelectedColor = Color.SeaGreen Then SelColr = Color.SeaGreen
        If mkcWatchCol.SelectedColor = Color.SeaShell Then SelColr = Color.SeaShell
        If mkcWatchCol.SelectedColor = Color.Sienna Then SelColr = Color.Sienna
        ' Silver (192,192,192) falls between DarkGray (169,169,169) and LightGray (211,211,211) in
        ' lightness, although it is filed under S. Like every grey here, it passes through
        ' unchanged.
        If mkcWatchCol.SelectedColor = Color.Silver Then SelColr = Color.Silver
        If mkcWatchCol.SelectedColor = Color.SkyBlue Then SelColr = Color.SkyBlue
        If mkcWatchCol.SelectedColor = Color.SlateBlue Then SelColr = Color.SlateBlue
        If mkcWatchCol.SelectedColor = Color.SlateGray Then SelColr = Color.SlateGray
        If mkcWatchCol.SelectedColor = Color.Snow Then SelColr = Color.Snow
        If mkcWatchCol.SelectedColor = Color.SpringGreen Then SelColr = Color.SpringGreen
        If mkcWatchCol.SelectedColor = Color.SteelBlue Then SelColr = Color.SteelBlue
        If mkcWatchCol.SelectedColor = Color.Tan Then SelColr = Color.Tan
        If mkcWatchCol.SelectedColor = Color.Teal Then SelColr = Color.Teal
        If mkcWatchCol.SelectedColor = Color.Thistle Then SelColr = Color.Thistle
        If mkcWatchCol.SelectedColor = Color.Tomato Then SelColr = Color.Tomato
        If mkcWatchCol.SelectedColor = Color.Turquoise Then SelColr = Color.Turquoise
        If mkcWatchCol.SelectedColor = Color.Violet Then SelColr = Color.Violet
        If mkcWatchCol.SelectedColor = Color.Wheat Then SelColr = Color.Wheat
        If mkcWatchCol.SelectedColor = Color.WhiteSmoke Then SelColr = Color.WhiteSmoke
        If mkcWatchCol.SelectedColor = Color.Yellow Then SelColr = Color.Yellow
        ' YellowGreen closes the alphabetical run. The two tests after the blank line are the only
        ' other assignments in the method, and since none of the named colours above equals
        ' Transparent or White, those tests can change SelColr only when one of those two was
        ' selected.
        If mkcWatchCol.SelectedColor = Color.YellowGreen Then SelColr = Color.YellowGreen

        ' Transparent and White are tested apart from the alphabetical list and map to Black
        ' instead of themselves. Near-white named colours such as GhostWhite, FloralWhite,
        ' WhiteSmoke, AntiqueWhite and Snow are not caught here; each is stored as chosen by its
        ' own line above. Adding a new colour that should fall back to Black belongs in this
        ' group.
        If mkcWatchCol.SelectedColor = Color.Transparent Then SelColr = Color.Black
        ' Only the exact named White matches this line. A white built from ARGB values does not,
        ' and leaves SelColr unchanged, as noted above.
        If mkcWatchCol.SelectedColor = Color.White Then SelColr = Color.Black

    End Sub

End Class

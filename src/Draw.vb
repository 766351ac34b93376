''' <summary>
''' Brushes that Theme paints a window's frame with: a dotted dark body and a darker dotted border
''' and title bar.
''' </summary>
Module Draw
    Friend ReadOnly TabBGTexture As Brush = New HatchBrush(HatchStyle.Percent10, Color.FromArgb(48, 48, 48), Color.FromArgb(40, 40, 40))
    Friend ReadOnly InnerTexture As Brush = New HatchBrush(HatchStyle.Percent10, Color.FromArgb(30, 30, 30), Color.FromArgb(20, 20, 20))
End Module

' Supplies a fixed palette, mostly grays, for painting tool strips, menus and status strips by
' overriding color properties of the framework's ProfessionalColorTable. Each getter builds a new
' opaque Color from red, green and blue values, so the palette never changes at run time. An
' instance is passed to a ToolStripProfessionalRenderer, which reads these properties while
' drawing. Properties not overridden here keep the base table's behavior.
Namespace ColorTables
    ''' <summary>
    ''' The three-argument FromArgb sets alpha to 255, so every color is fully opaque; levels run
    ''' from 50 for grip and separator shadows up to 255 for white highlights.
    ''' </summary>
    Public Class Monochro
        Inherits ProfessionalColorTable

        ''' <summary>
        ''' With UseSystemColors set to False, the base table takes the colors it still supplies
        ''' from the current visual style instead of plain system colors. The overridden getters
        ''' below return fixed values whatever this flag says.
        ''' </summary>
        Public Sub New()
            Me.UseSystemColors = False
        End Sub


        ''' <summary>
        ''' Checked buttons use 192 for begin, middle and end, so the gradient comes out as one flat
        ''' fill. Most gradient groups below repeat this equal-stop pattern.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonCheckedHighlight() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' The value (255,192,192) has a full red channel while green and blue stay at 192, so
        ''' unlike the grays it is not neutral. The same triple recurs in several border,
        ''' revealed-margin and rafting properties.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonCheckedHighlightBorder() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' Pressed buttons get the same tinted border as the checked highlight border above.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonPressedBorder() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' At 128, pressed buttons are darker than checked (192) and hovered (224) ones, so the
        ''' three states show as three distinct steps of gray.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
            Get
                Return Color.FromArgb(128, 128, 128)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
            Get
                Return Color.FromArgb(128, 128, 128)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
            Get
                Return Color.FromArgb(128, 128, 128)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonPressedHighlight() As Color
            Get
                Return Color.FromArgb(128, 128, 128)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonPressedHighlightBorder() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' Hovered buttons get a solid black outline (0,0,0) around their 224 fill.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonSelectedBorder() As Color
            Get
                Return Color.FromArgb(0, 0, 0)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonSelectedHighlight() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonSelectedHighlightBorder() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' The check-mark background matches the checked-button gray of 192, so a checked item
        ''' looks the same whether or not it shows a check box.
        ''' </summary>
        Public Overrides ReadOnly Property CheckBackground() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property CheckPressedBackground() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' Hovering a checked item turns its check background white (255), lighter than its resting
        ''' 192.
        ''' </summary>
        Public Overrides ReadOnly Property CheckSelectedBackground() As Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property
        ''' <summary>
        ''' GripDark and GripLight form a dark-on-white pair (50 and 255) for the grip dots, giving
        ''' the strongest contrast in the table.
        ''' </summary>
        Public Overrides ReadOnly Property GripDark() As Color
            Get
                Return Color.FromArgb(50, 50, 50)
            End Get
        End Property
        Public Overrides ReadOnly Property GripLight() As Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property
        ''' <summary>
        ''' The image margin has blue (238) a few levels above red (233), so it is a faint cool gray
        ''' rather than a neutral one. All three stops are equal, so the fill is flat.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
            Get
                Return Color.FromArgb(233, 236, 238)
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
            Get
                Return Color.FromArgb(233, 236, 238)
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
            Get
                Return Color.FromArgb(233, 236, 238)
            End Get
        End Property
        ''' <summary>
        ''' The revealed image margin uses the tinted (255,192,192) value for all three stops.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' Menu borders are black, matching the hovered-button outline.
        ''' </summary>
        Public Overrides ReadOnly Property MenuBorder() As Color
            Get
                Return Color.FromArgb(0, 0, 0)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemBorder() As Color
            Get
                Return Color.FromArgb(0, 0, 0)
            End Get
        End Property
        ''' <summary>
        ''' Pressed menu items reuse the image margin color (233,236,238) for a flat fill.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As Color
            Get
                Return Color.FromArgb(233, 236, 238)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As Color
            Get
                Return Color.FromArgb(233, 236, 238)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As Color
            Get
                Return Color.FromArgb(233, 236, 238)
            End Get
        End Property
        ''' <summary>
        ''' MenuItemSelected is a solid 192, while the selected gradient below is a flat 224. The
        ''' renderer uses these two in different drawing paths.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemSelected() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        ''' <summary>
        ''' The menu strip background is a flat 192, the same gray as checked buttons.
        ''' </summary>
        Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' The overflow button blends with the 192 strip gray.
        ''' </summary>
        Public Overrides ReadOnly Property OverflowButtonGradientBegin() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property OverflowButtonGradientEnd() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property OverflowButtonGradientMiddle() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' The rafting container uses the tinted value for both stops.
        ''' </summary>
        Public Overrides ReadOnly Property RaftingContainerGradientBegin() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property RaftingContainerGradientEnd() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' SeparatorDark and SeparatorLight repeat the grip pair (50 and 255), so separators and
        ''' grips share one look.
        ''' </summary>
        Public Overrides ReadOnly Property SeparatorDark() As Color
            Get
                Return Color.FromArgb(50, 50, 50)
            End Get
        End Property
        Public Overrides ReadOnly Property SeparatorLight() As Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property
        ''' <summary>
        ''' The status strip is a flat 224, lighter than the 192 menu strip.
        ''' </summary>
        Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        ''' <summary>
        ''' Tool strip outlines use 64, a softer gray than the black menu borders.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripBorder() As Color
            Get
                Return Color.FromArgb(64, 64, 64)
            End Get
        End Property
        ''' <summary>
        ''' The content panel gradient runs from the tinted (255,192,192) to neutral 192, so only
        ''' the red channel changes across it.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As Color
            Get
                Return Color.FromArgb(255, 192, 192)
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As Color
            Get
                Return Color.FromArgb(192, 192, 192)
            End Get
        End Property
        ''' <summary>
        ''' Drop-down backgrounds use 224, the same as the selected menu item gradient.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        ''' <summary>
        ''' This gradient really shades: begin and middle stay at 224 and only the end drops to 128.
        ''' Tool strips therefore stay light for their first part and darken toward the far edge.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
            Get
                Return Color.FromArgb(128, 128, 128)
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
            Get
                Return Color.FromArgb(224, 224, 224)
            End Get
        End Property
        ''' <summary>
        ''' Tool strip panels are a flat 152, between the pressed 128 and the checked 192.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As Color
            Get
                Return Color.FromArgb(152, 152, 152)
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As Color
            Get
                Return Color.FromArgb(152, 152, 152)
            End Get
        End Property
    End Class
End Namespace

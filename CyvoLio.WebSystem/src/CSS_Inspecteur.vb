' Builds the rows of a property grid so that CSS values can be edited, one row per CSS property
' name. Mise_A_Jour_PropertyGrid empties the grid's Item collection, then calls the Shared
' builders in a fixed order, then calls Update once. Each builder appends one entry through
' Item.Add, passing the CSS name, an initial value (an empty string or an empty
' System.Drawing.Color), and the section label written in the comment above the call. It then
' configures that entry through Item(Item.Count - 1), giving it a list of choices, a file-name
' editor or a percentage flag. That index works only because nothing else adds to the same grid
' between the Add and the configuration, and the grid's Item collection is the only state the
' builders share.
Imports System
Imports CyvoLio.PropertyGrids.PropertyGrids
Imports PropertyGridControl = CyvoLio.PropertyGrids.PropertyGrids.PropertyGrids

''' <summary>
''' Holds only Shared functions and no fields, so every builder depends solely on the grid passed to
''' it and can be called on any grid instance.
''' </summary>
Public Class CSS_Inspecteur

    ''' <summary>
    ''' Rebuilds the whole list in three phases: clear, append, refresh. It is declared without As,
    ''' so its return type is Object, and it always returns Nothing. It appends nine shorthand
    ''' entries and then ninety-nine longhand entries, so on return Item.Count is 108, assuming each
    ''' Add appends exactly one entry.
    ''' </summary>
    Public Shared Function Mise_A_Jour_PropertyGrid(ByVal Ctrl As PropertyGridControl)

        ' Clearing first means repeated calls give the same list instead of a growing one. Without
        ' it, a second call would leave 216 entries, each CSS name appearing twice.
        Ctrl.Item.Clear()

        ' The nine shorthand properties are appended first, so background through pause take
        ' indexes 0 to 8 in the order called here.
        background(Ctrl)
        border(Ctrl)
        cue(Ctrl)
        font(Ctrl)
        list_style(Ctrl)
        margin(Ctrl)
        outline(Ctrl)
        padding(Ctrl)
        pause(Ctrl)

        'Propriétaire de chaque propriétés triée
        azimuth(Ctrl)
        ' From azimuth onward the calls run alphabetically by method name, and each entry's index
        ' is its position in this call list. Azimuth takes index 9, so inserting or removing a
        ' call shifts the index of every entry after it.
        background_attachment(Ctrl)
        background_color(Ctrl)
        background_image(Ctrl)
        background_position(Ctrl)
        background_repeat(Ctrl)
        border_bottom_color(Ctrl)
        border_bottom_style(Ctrl)
        border_bottom_width(Ctrl)
        ' The method name carries its own spelling, but the entry it appends is named
        ' border-collapse, because the grid takes the string passed to Add.
        border_collpase(Ctrl)
        border_left_color(Ctrl)
        border_left_style(Ctrl)
        border_left_width(Ctrl)
        border_right_color(Ctrl)
        border_right_style(Ctrl)
        border_right_width(Ctrl)
        border_spacing(Ctrl)
        border_top_color(Ctrl)
        border_top_style(Ctrl)
        border_top_width(Ctrl)
        bottom(Ctrl)
        caption_side(Ctrl)
        clear(Ctrl)
        clip(Ctrl)
        color(Ctrl)
        content(Ctrl)
        counter_increment(Ctrl)
        counter_reset(Ctrl)
        cue_after(Ctrl)
        cue_before(Ctrl)
        ' Cursor lands at index 39: the nine shorthands plus thirty longhand calls before it.
        cursor(Ctrl)
        direction(Ctrl)
        display(Ctrl)
        elevation(Ctrl)
        empty_cells(Ctrl)
        float(Ctrl)
        font_family(Ctrl)
        font_size(Ctrl)
        font_style(Ctrl)
        font_variant(Ctrl)
        font_weight(Ctrl)
        height(Ctrl)
        left(Ctrl)
        letter_spacing(Ctrl)
        line_height(Ctrl)
        list_style_image(Ctrl)
        list_style_position(Ctrl)
        list_style_type(Ctrl)
        margin_bottom(Ctrl)
        margin_left(Ctrl)
        margin_right(Ctrl)
        margin_top(Ctrl)
        max_height(Ctrl)
        max_width(Ctrl)
        min_height(Ctrl)
        min_width(Ctrl)
        orphans(Ctrl)
        outline_color(Ctrl)
        outline_style(Ctrl)
        outline_width(Ctrl)
        overflow(Ctrl)
        padding_bottom(Ctrl)
        padding_left(Ctrl)
        padding_right(Ctrl)
        padding_top(Ctrl)
        page(Ctrl)
        page_break_after(Ctrl)
        page_break_before(Ctrl)
        page_break_inside(Ctrl)
        pause_after(Ctrl)
        pause_before(Ctrl)
        pitch(Ctrl)
        pitch_range(Ctrl)
        play_during(Ctrl)
        position(Ctrl)
        ' This call appends the entry named quotes, not quote.
        quote(Ctrl)
        richness(Ctrl)
        right(Ctrl)
        speak(Ctrl)
        speak_header(Ctrl)
        speak_numeral(Ctrl)
        speak_punctuation(Ctrl)
        speech_rate(Ctrl)
        stress(Ctrl)
        table_layout(Ctrl)
        text_align(Ctrl)
        text_decoration(Ctrl)
        text_indent(Ctrl)
        text_transform(Ctrl)
        top(Ctrl)
        unicode_bidi(Ctrl)
        vertical_align(Ctrl)
        visibility(Ctrl)
        volume(Ctrl)
        white_space(Ctrl)
        width(Ctrl)
        ' This call appends the entry named widows, at index 105.
        windows(Ctrl)
        word_spacing(Ctrl)
        ' The last call, so z-index takes index 107, the final position.
        z_index(Ctrl)


        ' Update runs once, after all 108 additions, so the refresh sees the finished list rather
        ' than running once per entry.
        Ctrl.Update()

        ' No status is returned, so a failure inside any builder reaches the caller only as an
        ' exception. The items already appended by then remain in the grid.
        Return Nothing


    End Function

    ''' <summary>
    ''' Each builder follows the same shape: append one entry, then edit it through Item(Item.Count
    ''' - 1). When called from Mise_A_Jour_PropertyGrid after the shorthands, Count becomes 10 after
    ''' this Add, so index 9 is azimuth.
    ''' </summary>
    Public Shared Function azimuth(ByVal PropertyGrid1 As PropertyGridControl)

        ' Every choice array in this class begins with "" and then "inherit", so the list offers a
        ' blank option ahead of the keywords. This array has 14 entries in all.
        Dim values() As String = {"", "inherit", "left-side", "far-left", "center-left", "center-right", "far-right", "right-side", "leftwards", "rightwards", "left", "center", "right", "behind"}

        'Aural
        PropertyGrid1.Item.Add("azimuth", "", False, "Aural", "", True)
        ' The array is wrapped in CustomChoices and attached to the entry just added. The second
        ' constructor argument is False at every call in this class.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        ' Return Nothing is the only value any builder returns, and Mise_A_Jour_PropertyGrid
        ' ignores it.
        Return Nothing

    End Function

    ''' <summary>
    ''' Cue receives no editor settings, so it stays a plain string entry, unlike cue-after and
    ''' cue-before, which get a file-name editor.
    ''' </summary>
    Public Shared Function cue(ByVal PropertyGrid1 As PropertyGridControl)

        'Aural
        PropertyGrid1.Item.Add("cue", "", False, "Aural", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' This builder configures a file-name editor instead of a choice list. All three settings
    ''' target the same last-added entry, so their order among themselves does not matter, but all
    ''' must follow the Add.
    ''' </summary>
    Public Shared Function cue_after(ByVal PropertyGrid1 As PropertyGridControl)

        'Aural
        PropertyGrid1.Item.Add("cue-after", "", False, "Aural", "", True)
        ' These settings must come after the Add. Before it, Item.Count - 1 would address the
        ' previous entry, or index -1 on an empty grid.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).UseFileNameEditor = True
        ' Sets the editor to an open-file dialog, so the user picks an existing file rather than
        ' naming a new one.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameDialogType = UIFilenameEditor.FileDialogType.OpenFileDialog
        ' Uses the usual .NET dialog filter form, a label and a pattern separated by a bar. The
        ' single pattern *.* admits any file name.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameFilter = "Tout les fichiers (*.*)|*.*"

        Return Nothing

    End Function

    ''' <summary>
    ''' Applies the same three-step file-name setup as cue-after, here to the cue-before entry.
    ''' </summary>
    Public Shared Function cue_before(ByVal PropertyGrid1 As PropertyGridControl)

        'Aural
        PropertyGrid1.Item.Add("cue-before", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).UseFileNameEditor = True
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameDialogType = UIFilenameEditor.FileDialogType.OpenFileDialog
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameFilter = "Tout les fichiers (*.*)|*.*"

        ' Returns Nothing like every other builder, whether or not extra settings were applied.
        Return Nothing

    End Function

    ''' <summary>
    ''' Appends elevation with seven choices, counting the leading blank.
    ''' </summary>
    Public Shared Function elevation(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "below", "level", "above", "higher", "lower"}

        'Aural
        PropertyGrid1.Item.Add("elevation", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Pause is added without the percentage flag that pause-after and pause-before receive.
    ''' </summary>
    Public Shared Function pause(ByVal PropertyGrid1 As PropertyGridControl)

        'Aural
        PropertyGrid1.Item.Add("pause", "", False, "Aural", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends pause-after and flags it as a percentage right after the Add.
    ''' </summary>
    Public Shared Function pause_after(ByVal PropertyGrid1 As PropertyGridControl)

        'Aural
        PropertyGrid1.Item.Add("pause-after", "", False, "Aural", "", True)
        ' IsPercentage is set on exactly three entries in this class: pause-after, pause-before
        ' and volume.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).IsPercentage = True

        Return Nothing

    End Function

    Public Shared Function pause_before(ByVal PropertyGrid1 As PropertyGridControl)

        'Aural
        PropertyGrid1.Item.Add("pause-before", "", False, "Aural", "", True)
        ' Sets the same flag as pause-after, on the entry appended one line earlier.
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).IsPercentage = True

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends pitch with the five keywords x-low to x-high, after the blank and inherit options.
    ''' </summary>
    Public Shared Function pitch(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "x-low", "low", "medium", "high", "x-high"}

        'Aural
        PropertyGrid1.Item.Add("pitch", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends pitch-range with a choice list of only the blank and inherit. Richness, stress,
    ''' orphans and widows are built the same way.
    ''' </summary>
    Public Shared Function pitch_range(ByVal PropertyGrid1 As PropertyGridControl)

        ' Any other value for this entry does not come from the list, since the list holds only
        ' these two items.
        Dim values() As String = {"", "inherit"}

        'Aural
        PropertyGrid1.Item.Add("pitch-range", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Play-during reuses the file-name editor setup, so the user picks its value through an
    ''' open-file dialog.
    ''' </summary>
    Public Shared Function play_during(ByVal PropertyGrid1 As PropertyGridControl)

        'Aural
        PropertyGrid1.Item.Add("play-during", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).UseFileNameEditor = True
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameDialogType = UIFilenameEditor.FileDialogType.OpenFileDialog
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameFilter = "Tout les fichiers (*.*)|*.*"

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends richness with the same two-item list as pitch-range.
    ''' </summary>
    Public Shared Function richness(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit"}

        'Aural
        PropertyGrid1.Item.Add("richness", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends speak with three keywords after the blank and inherit options, five choices in
    ''' total.
    ''' </summary>
    Public Shared Function speak(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "normal", "none", "spell-out"}

        'Aural
        PropertyGrid1.Item.Add("speak", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Speak-header offers once and always as its keywords.
    ''' </summary>
    Public Shared Function speak_header(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "once", "always"}

        'Aural
        PropertyGrid1.Item.Add("speak-header", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Speak-numeral offers digits and continuous.
    ''' </summary>
    Public Shared Function speak_numeral(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "digits", "continuous"}

        'Aural
        PropertyGrid1.Item.Add("speak-numeral", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Speak-punctuation offers code and none.
    ''' </summary>
    Public Shared Function speak_punctuation(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "code", "none"}

        'Aural
        PropertyGrid1.Item.Add("speak-punctuation", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Speech-rate has nine choices: blank, inherit, five absolute speeds, then faster and slower.
    ''' </summary>
    Public Shared Function speech_rate(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "x-slow", "slow", "medium", "fast", "x-fast", "faster", "slower"}

        'Aural
        PropertyGrid1.Item.Add("speech-rate", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Stress uses the minimal two-item list.
    ''' </summary>
    Public Shared Function stress(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit"}

        'Aural
        PropertyGrid1.Item.Add("stress", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends volume as the third percentage-flagged entry. When built by Mise_A_Jour_PropertyGrid
    ''' it sits at index 102.
    ''' </summary>
    Public Shared Function volume(ByVal PropertyGrid1 As PropertyGridControl)

        'Aural
        PropertyGrid1.Item.Add("volume", "", False, "Aural", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).IsPercentage = True

        Return Nothing

    End Function

    ''' <summary>
    ''' The default is New System.Drawing.Color(), the zero-valued structure equal to Color.Empty,
    ''' so this entry holds a Color value rather than a string.
    ''' </summary>
    Public Shared Function border(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border", New System.Drawing.Color(), False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-bottom in the Box section, with the same Color default as border.
    ''' </summary>
    Public Shared Function border_bottom(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-bottom", New System.Drawing.Color(), False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-bottom-color with an empty Color default, the same form used by every *-color
    ''' entry in this class.
    ''' </summary>
    Public Shared Function border_bottom_color(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-bottom-color", New System.Drawing.Color(), False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-bottom-style with a twelve-item choice list.
    ''' </summary>
    Public Shared Function border_bottom_style(ByVal PropertyGrid1 As PropertyGridControl)

        ' This exact array is repeated in the four border-*-style builders and in outline-style,
        ' so changing the keyword set means editing five arrays.
        Dim values() As String = {"", "inherit", "none", "dotted", "dashed", "solid", "double", "groove", "ridge", "inset", "outset", "hidden"}

        'Box
        PropertyGrid1.Item.Add("border-bottom-style", "", False, "Box", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Widths take no choice list or editor, so the entry holds free text starting from "".
    ''' </summary>
    Public Shared Function border_bottom_width(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-bottom-width", "", False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-left with a Color default, like the other border side entries.
    ''' </summary>
    Public Shared Function border_left(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-left", New System.Drawing.Color(), False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-left-color with a Color default, matching the other sides.
    ''' </summary>
    Public Shared Function border_left_color(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-left-color", New System.Drawing.Color(), False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Left side style; the list is identical to the bottom side's list.
    ''' </summary>
    Public Shared Function border_left_style(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "none", "dotted", "dashed", "solid", "double", "groove", "ridge", "inset", "outset", "hidden"}

        'Box
        PropertyGrid1.Item.Add("border-left-style", "", False, "Box", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-left-width as a free-text entry.
    ''' </summary>
    Public Shared Function border_left_width(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-left-width", "", False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-right with a Color default.
    ''' </summary>
    Public Shared Function border_right(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-right", New System.Drawing.Color(), False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-right-color with an empty Color default.
    ''' </summary>
    Public Shared Function border_right_color(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-right-color", New System.Drawing.Color(), False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Right side style, using the same twelve choices.
    ''' </summary>
    Public Shared Function border_right_style(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "none", "dotted", "dashed", "solid", "double", "groove", "ridge", "inset", "outset", "hidden"}

        'Box
        PropertyGrid1.Item.Add("border-right-style", "", False, "Box", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-right-width as a free-text entry.
    ''' </summary>
    Public Shared Function border_right_width(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-right-width", "", False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-top with a Color default.
    ''' </summary>
    Public Shared Function border_top(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-top", New System.Drawing.Color(), False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-top-color with an empty Color default.
    ''' </summary>
    Public Shared Function border_top_color(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-top-color", New System.Drawing.Color(), False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Top side style, using the same twelve choices.
    ''' </summary>
    Public Shared Function border_top_style(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "none", "dotted", "dashed", "solid", "double", "groove", "ridge", "inset", "outset", "hidden"}

        'Box
        PropertyGrid1.Item.Add("border-top-style", "", False, "Box", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-top-width as a free-text entry.
    ''' </summary>
    Public Shared Function border_top_width(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-top-width", "", False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-style as a plain string entry without a choice list, unlike the four per-side
    ''' style entries.
    ''' </summary>
    Public Shared Function border_style(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("border-style", "", False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Clear offers none, left, right and both, six choices with the blank and inherit.
    ''' </summary>
    Public Shared Function clear(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "none", "left", "right", "both"}

        'Box
        PropertyGrid1.Item.Add("clear", "", False, "Box", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Float lists left, right and none, the same keywords as clear apart from both.
    ''' </summary>
    Public Shared Function float(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "left", "right", "none"}

        'Box
        PropertyGrid1.Item.Add("float", "", False, "Box", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Margin and its four sides are plain string entries in the Box section, with no editor or
    ''' choice list.
    ''' </summary>
    Public Shared Function margin(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("margin", "", False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends margin-bottom as free text in Box.
    ''' </summary>
    Public Shared Function margin_bottom(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("margin-bottom", "", False, "Box", "", True)

        Return Nothing

    End Function

    Public Shared Function margin_left(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("margin-left", "", False, "Box", "", True)

        Return Nothing

    End Function

    Public Shared Function margin_right(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("margin-right", "", False, "Box", "", True)

        Return Nothing

    End Function

    Public Shared Function margin_top(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("margin-top", "", False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Padding and its four sides follow the same plain pattern as margin.
    ''' </summary>
    Public Shared Function padding(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("padding", "", False, "Box", "", True)

        Return Nothing

    End Function

    Public Shared Function padding_bottom(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("padding-bottom", "", False, "Box", "", True)

        Return Nothing

    End Function

    Public Shared Function padding_left(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("padding-left", "", False, "Box", "", True)

        Return Nothing

    End Function

    Public Shared Function padding_right(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("padding-right", "", False, "Box", "", True)

        Return Nothing

    End Function

    Public Shared Function padding_top(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("padding-top", "", False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Width is filed under Box, while height, min-* and max-* are filed under Visual.
    ''' </summary>
    Public Shared Function width(ByVal PropertyGrid1 As PropertyGridControl)

        'Box
        PropertyGrid1.Item.Add("width", "", False, "Box", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Background is a string entry here, while background-color and color start from an empty
    ''' System.Drawing.Color.
    ''' </summary>
    Public Shared Function background(ByVal PropertyGrid1 As PropertyGridControl)

        'Color - Background
        PropertyGrid1.Item.Add("background", "", False, "Color - Background", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Background-attachment offers scroll and fixed.
    ''' </summary>
    Public Shared Function background_attachment(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "scroll", "fixed"}

        'Color - Background
        PropertyGrid1.Item.Add("background-attachment", "", False, "Color - Background", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends background-color as a Color-valued entry in the Color - Background section.
    ''' </summary>
    Public Shared Function background_color(ByVal PropertyGrid1 As PropertyGridControl)

        'Color - Background
        PropertyGrid1.Item.Add("background-color", New System.Drawing.Color(), False, "Color - Background", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' Background-image gets the open-file editor, so its value comes from a chosen file name.
    ''' </summary>
    Public Shared Function background_image(ByVal PropertyGrid1 As PropertyGridControl)

        'Color - Background
        PropertyGrid1.Item.Add("background-image", "", False, "Color - Background", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).UseFileNameEditor = True
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameDialogType = UIFilenameEditor.FileDialogType.OpenFileDialog
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameFilter = "Tout les fichiers (*.*)|*.*"

        Return Nothing

    End Function

    ''' <summary>
    ''' Appends background-position as free text, since no choices are attached.
    ''' </summary>
    Public Shared Function background_position(ByVal PropertyGrid1 As PropertyGridControl)

        'Color - Background
        PropertyGrid1.Item.Add("background-position", "", False, "Color - Background", "", True)

        Return Nothing

    End Function

    Public Shared Function background_repeat(ByVal PropertyGrid1 As PropertyGridControl)

        ' Six choices, with repeat listed last, after the single-axis and no-repeat options.
        Dim values() As String = {"", "inherit", "repeat-x", "repeat-y", "no-repeat", "repeat"}

        'Color - Background
        PropertyGrid1.Item.Add("background-repeat", "", False, "Color - Background", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Color is filed in the Color - Background section with an empty Color default.
    ''' </summary>
    Public Shared Function color(ByVal PropertyGrid1 As PropertyGridControl)

        'Color - Background
        PropertyGrid1.Item.Add("color", New System.Drawing.Color(), False, "Color - Background", "", True)


        Return Nothing

    End Function

    ''' <summary>
    ''' Display has the longest non-list keyword set here: 18 choices, including the ten
    ''' table-related values.
    ''' </summary>
    Public Shared Function display(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "inline-block", "inline", "block", "list-item", "run-in", "inline-table", "table-row-group", "table-header-group", "table-footer-group", "table-row", "table-column-group", "table-column", "table-cell", "table-caption", "table", "none"}

        'Classification
        PropertyGrid1.Item.Add("display", "", False, "Classification", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends the list-style shorthand as a plain string in the Classification section.
    ''' </summary>
    Public Shared Function list_style(ByVal PropertyGrid1 As PropertyGridControl)

        'Classification
        PropertyGrid1.Item.Add("list-style", "", False, "Classification", "", True)

        Return Nothing

    End Function

    ''' <summary>
    ''' List-style-image uses the same open-file editor as background-image.
    ''' </summary>
    Public Shared Function list_style_image(ByVal PropertyGrid1 As PropertyGridControl)

        'Classification
        PropertyGrid1.Item.Add("list-style-image", "", False, "Classification", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).UseFileNameEditor = True
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameDialogType = UIFilenameEditor.FileDialogType.OpenFileDialog
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).FileNameFilter = "Tout les fichiers (*.*)|*.*"


        Return Nothing

    End Function

    Public Shared Function list_style_position(ByVal PropertyGrid1 As PropertyGridControl)

        ' Two positional keywords, inside and outside, after the blank and inherit options.
        Dim values() As String = {"", "inherit", "inside", "outside"}

        'Classification
        PropertyGrid1.Item.Add("list-style-position", "", False, "Classification", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function list_style_type(ByVal PropertyGrid1 As PropertyGridControl)

        ' Twenty-three choices, the largest array in the class. None comes last, after the marker
        ' types.
        Dim values() As String = {"", "inherit", "disc", "circle", "square", "decimal-leading-zero", "decimal", "lower-roman", "upper-roman", "lower-greek", "lower-alpha", "lower-latin", "upper-alpha", "upper-latin", "hebrew", "armenian", "georgian", "cjk-ideographic", "hiragana-iroha", "hiragana", "katakana-iroha", "katakana", "none"}

        'Classification
        PropertyGrid1.Item.Add("list-style-type", "", False, "Classification", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function white_space(ByVal PropertyGrid1 As PropertyGridControl)

        ' White-space lists five keywords, seven choices in total.
        Dim values() As String = {"", "inherit", "normal", "pre", "nowrap", "pre-wrap", "pre-line"}

        'Classification
        PropertyGrid1.Item.Add("white-space", "", False, "Classification", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' The font shorthand and font-family are free text, while style, variant and weight get choice
    ''' lists.
    ''' </summary>
    Public Shared Function font(ByVal PropertyGrid1 As PropertyGridControl)

        'Font
        PropertyGrid1.Item.Add("font", "", False, "Font", "", True)


        Return Nothing

    End Function

    Public Shared Function font_family(ByVal PropertyGrid1 As PropertyGridControl)

        'Font
        PropertyGrid1.Item.Add("font-family", "", False, "Font", "", True)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends font-size as free text.
    ''' </summary>
    Public Shared Function font_size(ByVal PropertyGrid1 As PropertyGridControl)

        'Font
        PropertyGrid1.Item.Add("font-size", "", False, "Font", "", True)


        Return Nothing

    End Function

    Public Shared Function font_style(ByVal PropertyGrid1 As PropertyGridControl)

        ' Font-style offers normal, italic and oblique.
        Dim values() As String = {"", "inherit", "normal", "italic", "oblique"}

        'Font
        PropertyGrid1.Item.Add("font-style", "", False, "Font", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function font_variant(ByVal PropertyGrid1 As PropertyGridControl)

        ' Font-variant offers only normal and small-caps besides the blank and inherit.
        Dim values() As String = {"", "inherit", "normal", "small-caps"}

        'Font
        PropertyGrid1.Item.Add("font-variant", "", False, "Font", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function font_weight(ByVal PropertyGrid1 As PropertyGridControl)

        'Font
        Dim values() As String = {"", "inherit", "normal", "bolder", "bold", "lighter", "100", "200", "300", "400", "500", "600", "700", "800", "900"}
        'Font
        PropertyGrid1.Item.Add("font-weight", "", False, "Font", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends content in the Generate section with a choice list of quote keywords.
    ''' </summary>
    Public Shared Function content(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "normal", "open-quote", "close-quote", "no-open-quote", "no-close-quote"}

        'Generate
        PropertyGrid1.Item.Add("content", "", False, "Generate", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Counter-increment offers none as its only keyword.
    ''' </summary>
    Public Shared Function counter_increment(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "none"}

        'Generate
        PropertyGrid1.Item.Add("counter-increment", "", False, "Generate", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Counter-reset has the same three-item list as counter-increment.
    ''' </summary>
    Public Shared Function counter_reset(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "none"}

        'Generate
        PropertyGrid1.Item.Add("counter-reset", "", False, "Generate", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Orphans and widows, in the Page section, carry only the blank and inherit choices.
    ''' </summary>
    Public Shared Function orphans(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit"}

        'Page
        PropertyGrid1.Item.Add("orphans", "", False, "Page", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function page(ByVal PropertyGrid1 As PropertyGridControl)

        ' Page offers auto as its only keyword.
        Dim values() As String = {"", "inherit", "auto"}

        'Page
        PropertyGrid1.Item.Add("page", "", False, "Page", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function page_break_after(ByVal PropertyGrid1 As PropertyGridControl)

        ' Page-break-after and page-break-before share this seven-item list.
        Dim values() As String = {"", "inherit", "auto", "always", "avoid", "left", "right"}

        'Page
        PropertyGrid1.Item.Add("page-break-after", "", False, "Page", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function page_break_before(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "auto", "always", "avoid", "left", "right"}

        'Page
        PropertyGrid1.Item.Add("page-break-before", "", False, "Page", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function page_break_inside(ByVal PropertyGrid1 As PropertyGridControl)

        ' Page-break-inside offers only avoid and auto, without left, right or always.
        Dim values() As String = {"", "inherit", "avoid", "auto"}

        'Page
        PropertyGrid1.Item.Add("page-break-inside", "", False, "Page", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Despite its method name, this builder appends the entry named widows.
    ''' </summary>
    Public Shared Function windows(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit"}

        'Page
        PropertyGrid1.Item.Add("widows", "", False, "Page", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends the entry named border-collapse in the Tables section.
    ''' </summary>
    Public Shared Function border_collpase(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "collapse", "separate"}

        'Tables
        PropertyGrid1.Item.Add("border-collapse", "", False, "Tables", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends border-spacing as free text in Tables.
    ''' </summary>
    Public Shared Function border_spacing(ByVal PropertyGrid1 As PropertyGridControl)

        'Tables
        PropertyGrid1.Item.Add("border-spacing", "", False, "Tables", "", True)


        Return Nothing

    End Function

    Public Shared Function caption_side(ByVal PropertyGrid1 As PropertyGridControl)

        ' Caption-side offers top and bottom.
        Dim values() As String = {"", "inherit", "top", "bottom"}

        'Tables
        PropertyGrid1.Item.Add("caption-side", "", False, "Tables", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function empty_cells(ByVal PropertyGrid1 As PropertyGridControl)

        ' Empty-cells offers show and hide.
        Dim values() As String = {"", "inherit", "show", "hide"}

        'Tables
        PropertyGrid1.Item.Add("empty-cells", "", False, "Tables", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function table_layout(ByVal PropertyGrid1 As PropertyGridControl)

        ' Table-layout offers auto and fixed.
        Dim values() As String = {"", "inherit", "auto", "fixed"}

        'Tables
        PropertyGrid1.Item.Add("table-layout", "", False, "Tables", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Letter-spacing, line-height, text-indent and word-spacing are free-text entries in the Text
    ''' section.
    ''' </summary>
    Public Shared Function letter_spacing(ByVal PropertyGrid1 As PropertyGridControl)

        'Text
        PropertyGrid1.Item.Add("letter-spacing", "", False, "Text", "", True)


        Return Nothing

    End Function

    Public Shared Function line_height(ByVal PropertyGrid1 As PropertyGridControl)

        'Text
        PropertyGrid1.Item.Add("line-height", "", False, "Text", "", True)


        Return Nothing

    End Function

    Public Shared Function text_align(ByVal PropertyGrid1 As PropertyGridControl)

        ' Text-align offers four alignments, six choices in total.
        Dim values() As String = {"", "inherit", "left", "right", "center", "justify"}

        'Text
        PropertyGrid1.Item.Add("text-align", "", False, "Text", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function text_decoration(ByVal PropertyGrid1 As PropertyGridControl)

        ' Text-decoration lists each decoration as a separate single choice.
        Dim values() As String = {"", "inherit", "none", "underline", "overline", "line-through", "blink"}

        'Text
        PropertyGrid1.Item.Add("text-decoration", "", False, "Text", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function text_indent(ByVal PropertyGrid1 As PropertyGridControl)

        'Text
        PropertyGrid1.Item.Add("text-indent", "", False, "Text", "", True)


        Return Nothing

    End Function

    Public Shared Function text_transform(ByVal PropertyGrid1 As PropertyGridControl)

        ' Text-transform offers three case changes plus none.
        Dim values() As String = {"", "inherit", "capitalize", "uppercase", "lowercase", "none"}

        'Text
        PropertyGrid1.Item.Add("text-transform", "", False, "Text", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function word_spacing(ByVal PropertyGrid1 As PropertyGridControl)

        'Text
        PropertyGrid1.Item.Add("word-spacing", "", False, "Text", "", True)


        Return Nothing

    End Function

    ''' <summary>
    ''' The offsets bottom, left, right and top are free-text entries in the Visual section.
    ''' </summary>
    Public Shared Function bottom(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("bottom", "", False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function clip(ByVal PropertyGrid1 As PropertyGridControl)

        ' Clip offers auto as its only keyword.
        Dim values() As String = {"", "inherit", "auto"}

        'Visual
        PropertyGrid1.Item.Add("clip", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function cursor(ByVal PropertyGrid1 As PropertyGridControl)

        ' Cursor has 19 choices: blank, inherit, then seventeen cursor keywords, including eight
        ' resize directions.
        Dim values() As String = {"", "inherit", "auto", "crosshair", "default", "pointer", "move", "e-resize", "ne-resize", "nw-resize", "n-resize", "se-resize", "sw-resize", "s-resize", "w-resize", "text", "wait", "help", "progress"}

        'Visual
        PropertyGrid1.Item.Add("cursor", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function direction(ByVal PropertyGrid1 As PropertyGridControl)

        ' Direction offers ltr and rtl.
        Dim values() As String = {"", "inherit", "ltr", "rtl"}

        'Visual
        PropertyGrid1.Item.Add("direction", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Height and the min-* and max-* sizes are free text under Visual.
    ''' </summary>
    Public Shared Function height(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("height", "", False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function left(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("left", "", False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function max_height(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("max-height", "", False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function max_width(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("max-width", "", False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function min_height(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("min-height", "", False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function min_width(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("min-width", "", False, "Visual", "", True)


        Return Nothing

    End Function

    ''' <summary>
    ''' Outline starts from an empty Color, like border, even though it is a shorthand.
    ''' </summary>
    Public Shared Function outline(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("outline", New System.Drawing.Color(), False, "Visual", "", True)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends outline-color with an empty Color default.
    ''' </summary>
    Public Shared Function outline_color(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("outline-color", New System.Drawing.Color(), False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function outline_style(ByVal PropertyGrid1 As PropertyGridControl)

        ' This is the same twelve-item array as the border side styles.
        Dim values() As String = {"", "inherit", "none", "dotted", "dashed", "solid", "double", "groove", "ridge", "inset", "outset", "hidden"}

        'Visual
        PropertyGrid1.Item.Add("outline-style", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends outline-width as free text.
    ''' </summary>
    Public Shared Function outline_width(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("outline-width", "", False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function overflow(ByVal PropertyGrid1 As PropertyGridControl)

        ' Overflow offers visible, hidden, scroll and auto.
        Dim values() As String = {"", "inherit", "visible", "hidden", "scroll", "auto"}

        'Visual
        PropertyGrid1.Item.Add("overflow", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    Public Shared Function position(ByVal PropertyGrid1 As PropertyGridControl)

        ' Position offers four schemes: static, relative, absolute and fixed.
        Dim values() As String = {"", "inherit", "static", "relative", "absolute", "fixed"}

        'Visual
        PropertyGrid1.Item.Add("position", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends the entry named quotes, with none as its only keyword.
    ''' </summary>
    Public Shared Function quote(ByVal PropertyGrid1 As PropertyGridControl)

        Dim values() As String = {"", "inherit", "none"}

        'Visual
        PropertyGrid1.Item.Add("quotes", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends right as a free-text offset.
    ''' </summary>
    Public Shared Function right(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("right", "", False, "Visual", "", True)


        Return Nothing

    End Function

    ''' <summary>
    ''' Appends top as a free-text offset.
    ''' </summary>
    Public Shared Function top(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("top", "", False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function unicode_bidi(ByVal PropertyGrid1 As PropertyGridControl)

        ' Unicode-bidi offers normal, embed and bidi-override.
        Dim values() As String = {"", "inherit", "normal", "embed", "bidi-override"}

        'Visual
        PropertyGrid1.Item.Add("unicode-bidi", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' Vertical-align is free text, with no choice list attached.
    ''' </summary>
    Public Shared Function vertical_align(ByVal PropertyGrid1 As PropertyGridControl)

        'Visual
        PropertyGrid1.Item.Add("vertical-align", "", False, "Visual", "", True)


        Return Nothing

    End Function

    Public Shared Function visibility(ByVal PropertyGrid1 As PropertyGridControl)

        ' Visibility offers visible, hidden and collapse.
        Dim values() As String = {"", "inherit", "visible", "hidden", "collapse"}

        'Visual
        PropertyGrid1.Item.Add("visibility", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

    ''' <summary>
    ''' The last builder called by Mise_A_Jour_PropertyGrid. Its entry ends at index 107, which
    ''' leaves Count at 108 before Update.
    ''' </summary>
    Public Shared Function z_index(ByVal PropertyGrid1 As PropertyGridControl)

        ' Z-index offers auto as its only keyword.
        Dim values() As String = {"", "inherit", "auto"}

        'Visual
        PropertyGrid1.Item.Add("z-index", "", False, "Visual", "", True)
        PropertyGrid1.Item(PropertyGrid1.Item.Count - 1).Choices = New CustomChoices(values, False)


        Return Nothing

    End Function

End Class

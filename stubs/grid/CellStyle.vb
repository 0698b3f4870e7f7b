' Stands in for the third-party grid's cell styles (C1.Win.C1FlexGrid), which can't be had here: named styles with
' font, colours, alignment, word wrap and border, and the style set built from a definition string such as
' "Normal{Font:Microsoft Sans Serif, 12pt;}<TAB>Fixed{BackColor:Control;Border:Flat,1,ControlDark,Both;}<TAB>...".
Namespace C1.Win.C1FlexGrid

    ''' <summary>
    ''' A named set of cell looks. Properties left unset take the value of the style below it (Normal, then the grid's
    ''' own Font, ForeColor and BackColor).
    ''' </summary>
    Public Class CellStyle
        Private ReadOnly _name As String
        Friend Align As Nullable(Of TextAlignEnum)
        Friend Wrap As Nullable(Of Boolean)
        Private ReadOnly _border As New CellBorder()

        Friend Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return _name
            End Get
        End Property

        Public Property Font() As Font
        Public Property ForeColor() As Color
        Public Property BackColor() As Color

        Public Property TextAlign() As TextAlignEnum
            Get
                Return If(Align, TextAlignEnum.LeftCenter)
            End Get
            Set(ByVal value As TextAlignEnum)
                Align = value
            End Set
        End Property

        Public Property WordWrap() As Boolean
            Get
                Return If(Wrap, False)
            End Get
            Set(ByVal value As Boolean)
                Wrap = value
            End Set
        End Property

        Public ReadOnly Property Border() As CellBorder
            Get
                Return _border
            End Get
        End Property

        ''' <summary>Copies every property that s sets over this style's.</summary>
        Friend Sub MergeFrom(ByVal s As CellStyle)
            If s Is Nothing Then Return
            If s.Font IsNot Nothing Then Font = s.Font
            If Not s.ForeColor.IsEmpty Then ForeColor = s.ForeColor
            If Not s.BackColor.IsEmpty Then BackColor = s.BackColor
            If s.Align.HasValue Then Align = s.Align
            If s.Wrap.HasValue Then Wrap = s.Wrap
            If s._border.StyleValue.HasValue Then _border.StyleValue = s._border.StyleValue
        End Sub

        ''' <summary>Sets one property from its definition-string form; keys and values it does not draw are ignored.</summary>
        Friend Sub ApplyProperty(ByVal key As String, ByVal value As String)
            Select Case key.ToLowerInvariant()
                Case "font"
                    Font = ParseFont(value)
                Case "forecolor"
                    ForeColor = ParseColor(value)
                Case "backcolor"
                    BackColor = ParseColor(value)
                Case "textalign"
                    Dim align As TextAlignEnum
                    If [Enum].TryParse(value, True, align) Then Me.Align = align
                Case "wordwrap"
                    Wrap = CBool(value)
                Case "border"
                    Dim style As BorderStyleEnum
                    If [Enum].TryParse(value.Split(","c)(0).Trim(), True, style) Then _border.StyleValue = style
            End Select
        End Sub

        ''' <summary>
        ''' Splits "Key:Value;Key:""quoted; value"";" into its pairs. Quotes keep semicolons inside a value and are
        ''' removed from it.
        ''' </summary>
        Friend Shared Function SplitProperties(ByVal body As String) As List(Of KeyValuePair(Of String, String))
            Dim result As New List(Of KeyValuePair(Of String, String))
            Dim part As New System.Text.StringBuilder()
            Dim inQuotes As Boolean = False
            For Each ch As Char In body & ";"
                If ch = ";"c AndAlso Not inQuotes Then
                    Dim s As String = part.ToString()
                    Dim i As Integer = s.IndexOf(":"c)
                    If i > 0 Then result.Add(New KeyValuePair(Of String, String)(s.Substring(0, i).Trim(), s.Substring(i + 1).Trim().Trim(""""c)))
                    part.Length = 0
                Else
                    If ch = """"c Then inQuotes = Not inQuotes
                    part.Append(ch)
                End If
            Next
            Return result
        End Function

        ''' <summary>Applies "Name{props}" entries separated by tabs to the styles of the set, adding missing ones.</summary>
        Friend Shared Sub ApplyDefinition(ByVal styles As CellStyleCollection, ByVal definition As String)
            If String.IsNullOrEmpty(definition) Then Return
            For Each entry As String In definition.Split(ControlChars.Tab)
                Dim open As Integer = entry.IndexOf("{"c)
                Dim close As Integer = entry.LastIndexOf("}"c)
                If open <= 0 OrElse close < open Then Continue For
                Dim style As CellStyle = styles.Add(entry.Substring(0, open).Trim())
                For Each p As KeyValuePair(Of String, String) In SplitProperties(entry.Substring(open + 1, close - open - 1))
                    style.ApplyProperty(p.Key, p.Value)
                Next
            Next
        End Sub

        ''' <summary>"Microsoft Sans Serif, 12pt" or "Arial, 9.75pt, style=Bold, Italic".</summary>
        Private Shared Function ParseFont(ByVal value As String) As Font
            Dim parts() As String = value.Split(","c)
            Dim size As Single = 8.25!
            Dim fontStyle As FontStyle = FontStyle.Regular
            Dim parsed As Single
            If parts.Length > 1 AndAlso Single.TryParse(parts(1).Trim().Replace("pt", ""), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, parsed) AndAlso parsed > 0 Then
                size = parsed
            End If
            For i As Integer = 2 To parts.Length - 1
                Dim s As String = parts(i).Trim()
                If s.StartsWith("style=", StringComparison.OrdinalIgnoreCase) Then s = s.Substring(6)
                Dim oneStyle As FontStyle
                If [Enum].TryParse(s, True, oneStyle) Then fontStyle = fontStyle Or oneStyle
            Next
            Return New Font(parts(0).Trim(), size, fontStyle)
        End Function

        ''' <summary>A colour name ("Control", "PaleGreen") or "r, g, b".</summary>
        Private Shared Function ParseColor(ByVal value As String) As Color
            Dim parts() As String = value.Split(","c)
            If parts.Length >= 3 Then
                Return Color.FromArgb(CInt(parts(0)), CInt(parts(1)), CInt(parts(2)))
            End If
            Return Color.FromName(value.Trim())
        End Function
    End Class

    ''' <summary>The cell border of a style; None draws no grid lines.</summary>
    Public Class CellBorder
        Friend StyleValue As Nullable(Of BorderStyleEnum)

        Public Property Style() As BorderStyleEnum
            Get
                Return If(StyleValue, BorderStyleEnum.Flat)
            End Get
            Set(ByVal value As BorderStyleEnum)
                StyleValue = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The grid's named styles. Normal, Fixed, Highlight and EmptyArea always exist; Add returns the style already
    ''' held under a name.
    ''' </summary>
    Public Class CellStyleCollection
        Private ReadOnly _styles As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New()
            Add("Normal")
            With Add("Fixed")
                .BackColor = SystemColors.Control
                .ForeColor = SystemColors.ControlText
            End With
            With Add("Highlight")
                .BackColor = SystemColors.Highlight
                .ForeColor = SystemColors.HighlightText
            End With
            Add("EmptyArea").BackColor = SystemColors.AppWorkspace
        End Sub

        Public Sub New(ByVal definition As String)
            Me.New()
            CellStyle.ApplyDefinition(Me, definition)
        End Sub

        Public Function Add(ByVal name As String) As CellStyle
            Dim style As CellStyle = Nothing
            If Not _styles.TryGetValue(name, style) Then
                style = New CellStyle(name)
                _styles.Add(name, style)
            End If
            Return style
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As CellStyle
            Get
                Dim style As CellStyle = Nothing
                _styles.TryGetValue(name, style)
                Return style
            End Get
        End Property

        Public ReadOnly Property Normal() As CellStyle
            Get
                Return _styles("Normal")
            End Get
        End Property

        Public ReadOnly Property EmptyArea() As CellStyle
            Get
                Return _styles("EmptyArea")
            End Get
        End Property
    End Class

End Namespace

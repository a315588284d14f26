' Stand-in for the FastColoredTextBox editor control, which no package registry serves.
' A plain multiline text box with the members that the program sets and calls; it keeps the
' chosen Language but does no syntax colouring.
Namespace FastColoredTextBoxNS

    Public Enum Language
        CSharp
        VB
        HTML
        XML
        SQL
        PHP
        JS
        Lua
    End Enum

    Public Class TextChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class FastColoredTextBox
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        'Raised on every change of the text, also when code sets Text.
        Public Shadows Event TextChanged(ByVal sender As Object, ByVal e As TextChangedEventArgs)
        Public Event Load As EventHandler

        Public Property Language As Language
        Public Property AutoCompleteBracketsList As Char()
        Public Property AutoIndentCharsPatterns As String
        Public Property AutoScrollMinSize As Size
        Public Property BackBrush As Brush
        Public Property CharHeight As Integer
        Public Property CharWidth As Integer
        Public Property CommentPrefix As String
        Public Property DisabledColor As Color
        Public Property IsReplaceMode As Boolean
        Public Property LeftBracket As Char
        Public Property RightBracket As Char
        Public Property Paddings As Padding
        Public Property SelectionColor As Color
        Public Property ShowFoldingLines As Boolean
        Public Property Zoom As Integer

        Public Sub New()
            Multiline = True
            AcceptsTab = True
            ScrollBars = ScrollBars.Both
            WordWrap = False
            Font = New Font(FontFamily.GenericMonospace, 10)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent TextChanged(Me, New TextChangedEventArgs)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            RaiseEvent Load(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

''' <summary>
''' Lets the user edit five display colours on a working copy held in NewColors and applies them
''' only when saved. Load fills the copy from the current Colors, and each pick or reset changes the
''' copy and then calls RefreshColors to repaint the five swatches. Save assigns the copy to
''' HTMLLiveModule.Colors, calls ColorChanged and closes the form.
''' </summary>
Public Class ColorSettingsForm
    Private NewColors As New ColorSchemeClass

    ''' <summary>
    ''' Color is a structure, so each swatch keeps its own value; call this after every change to
    ''' NewColors or the swatches show stale colours.
    ''' </summary>
    Private Sub RefreshColors()
        ForeColorRectangleShape.FillColor = NewColors.ForeColor
        BackColorRectangleShape.FillColor = NewColors.BackColor
        TagColorRectangleShape.FillColor = NewColors.TagColor
        AttributeColorRectangleShape.FillColor = NewColors.AttributeColor
        QuoteColorRectangleShape.FillColor = NewColors.QuoteColor
    End Sub

    Private Sub ColorSettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each opening starts from a copy of the colours in use, so picks left unsaved are dropped.
        NewColors = New ColorSchemeClass With {.ForeColor = Colors.ForeColor, .BackColor = Colors.BackColor, .TagColor = Colors.TagColor, .AttributeColor = Colors.AttributeColor, .QuoteColor = Colors.QuoteColor}
        RefreshColors()
    End Sub

    ''' <summary>
    ''' One handler serves all five buttons, and the button's Name picks the field.
    ''' </summary>
    Private Sub ChangeColorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeForeColorButton.Click, ChangeBackColorButton.Click, ChangeTagColorButton.Click, ChangeAttributeColorButton.Click, ChangeQuoteColorButton.Click
        Dim WhichButton As Button = TryCast(sender, Button)
        Dim DR As DialogResult = TextColorDialog.ShowDialog
        ' Any result other than Cancel counts as a pick.
        If DR <> Windows.Forms.DialogResult.Cancel Then
            ' Names are tested in order Fore, Back, Tag, Attribute, Quote, and the first match
            ' wins. For example, ChangeTagColorButton contains only "Tag", so it sets TagColor.
            If WhichButton.Name.Contains("Fore") Then
                NewColors.ForeColor = TextColorDialog.Color
            ElseIf WhichButton.Name.Contains("Back") Then
                NewColors.BackColor = TextColorDialog.Color
            ElseIf WhichButton.Name.Contains("Tag") Then
                NewColors.TagColor = TextColorDialog.Color
            ElseIf WhichButton.Name.Contains("Attribute") Then
                NewColors.AttributeColor = TextColorDialog.Color
            ElseIf WhichButton.Name.Contains("Quote") Then
                NewColors.QuoteColor = TextColorDialog.Color
            End If
            RefreshColors()
        End If
    End Sub

    Private Sub ResetColorsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetColorsButton.Click
        With NewColors
            .ForeColor = Color.Black
            .BackColor = Color.White
            .TagColor = Color.Blue
            .AttributeColor = Color.Purple
            .QuoteColor = Color.Red
        End With
        RefreshColors()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' Colors now refers to this same object; the next Load builds a fresh copy, so later edits
        ' leave the saved scheme alone until saved again.
        HTMLLiveUpdate.HTMLLiveModule.Colors = NewColors
        ' Runs after the assignment, so it sees the new scheme.
        HTMLLiveModule.ColorChanged()
        Me.Close()
    End Sub

End Class

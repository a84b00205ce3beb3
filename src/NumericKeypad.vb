' A DevExpress keypad control whose buttons raise events instead of editing text directly, so the
' host decides what each key does. The host can then call the shared helpers, which act on
' whichever TextEdit in a given LayoutControl owns the focused TextBoxMaskBox, and they do nothing
' when no such editor has focus. NegateButton's text doubles as mode state: when it equals the
' string resolved from 358618115, IsNegative is true and NegateEditValue flips the sign; otherwise
' NegateEditValue clears the field. SetNegative and the Boolean constructor switch that mode.
Partial Public NotInheritable Class NumericKeypad

    Public Event KeyPressed As KeyPressedHandler
    Public Event Clear As ClearHandler
    Public Event Backspace As BackspaceHandler
    Public Event Negate As NegateHandler
    Public Event Submit As SubmitHandler

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Me.DecimalButton.Text = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    ''' <summary>
    ''' Calling MyClass.New first runs InitializeComponent and sets the decimal separator before
    ''' NegateButton is changed; passing True puts the keypad in the mode IsNegative reports as
    ''' True.
    ''' </summary>
    Sub New(ByVal WithoutSignButton As Boolean)
        MyClass.New()

        If WithoutSignButton Then
            Me.NegateButton.Image = Nothing
            Me.NegateButton.Text = ResourceStringResolver.GetString(358618115)
        End If
    End Sub

    ''' <summary>
    ''' Any failure to find or read the embedded layout resource is caught and ignored, leaving the
    ''' designer layout in place; the Return inside Using still disposes the stream.
    ''' </summary>
    Friend Sub LoadLayout()
        Try
            Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            Using layoutStream As System.IO.Stream = asm.GetManifestResourceStream(ResourceStringResolver.GetString(359037890))
                Me.LayoutControl.RestoreLayoutFromStream(layoutStream)
                Return
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' DecimalButton shares this handler, so KeyPressed carries the culture separator placed on it
    ''' by the constructor, which InsertText then recognises.
    ''' </summary>
    Private Sub DigitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ZeroButton.Click, ThreeButton.Click, TwoButton.Click, OneButton.Click, SixButton.Click, FiveButton.Click, FourButton.Click, NineButton.Click, EightButton.Click, SevenButton.Click, DecimalButton.Click
        Dim button As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
        RaiseEvent KeyPressed(button.Text)
    End Sub

    Private Sub BackspaceButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackspaceButton.Click
        RaiseEvent Backspace()
    End Sub

    Private Sub ClearButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearButton.Click
        RaiseEvent Clear()
    End Sub

    Private Sub NegateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NegateButton.Click
        RaiseEvent Negate()
    End Sub

    Private Sub SubmitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SubmitButton.Click
        RaiseEvent Submit()
    End Sub

    ''' <summary>
    ''' The separator gets special handling: an empty field receives a resolved prefix plus the
    ''' separator, and a field that already holds one only moves the caret just past it, so at most
    ''' one separator is inserted.
    ''' </summary>
    Friend Shared Sub InsertText(ByVal lc As DevExpress.XtraLayout.LayoutControl, ByVal c As String)
        Dim tme As DevExpress.XtraEditors.TextBoxMaskBox

        tme = TryCast(lc.ActiveControl, DevExpress.XtraEditors.TextBoxMaskBox)
        If tme Is Nothing Then Exit Sub

        Dim tx As DevExpress.XtraEditors.TextEdit = CType(tme.Parent, DevExpress.XtraEditors.TextEdit)

        If c = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
            If tx.Text.Length = 0 Then
                tx.Text = ResourceStringResolver.GetString(358647789) & System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                tx.SelectionStart = 2
                Exit Sub
            Else
                ' For example, with "." as separator, "3.14" gives i = 1 and the caret lands at 2.
                Dim i As Integer = tx.Text.IndexOf(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                If i >= 0 Then
                    tx.SelectionStart = i + 1
                    Exit Sub
                End If
            End If
        End If

        Dim old_l, new_l, cpos As Integer

        old_l = tx.Text.Length
        new_l = 0
        cpos = tx.SelectionStart

        ' A selection is replaced outright; otherwise the text is inserted at the caret and the
        ' caret is repositioned from the real change in length.
        If tx.SelectionLength > 0 Then
            tx.SelectedText = c
        Else

            tx.Text = tx.Text.Insert(cpos, c)
            new_l = tx.Text.Length

            If old_l = 0 Then
                tx.SelectionStart = c.Length
            ElseIf new_l - old_l <> c.Length Then
                tx.SelectionStart = cpos + (new_l - old_l)
            Else
                tx.SelectionStart = cpos + c.Length
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the resolved keystroke string to whatever control currently has focus.
    ''' </summary>
    Friend Shared Sub SendKeystroke()
        SendKeys.Send(ResourceStringResolver.GetString(358888045))
    End Sub

    Friend Sub NegateEditValue(ByVal lc As DevExpress.XtraLayout.LayoutControl)
        Dim tme As DevExpress.XtraEditors.TextBoxMaskBox

        tme = TryCast(lc.ActiveControl, DevExpress.XtraEditors.TextBoxMaskBox)
        If tme Is Nothing Then Exit Sub

        Dim tx As DevExpress.XtraEditors.TextEdit = TryCast(tme.Parent, DevExpress.XtraEditors.TextEdit)
        If tx IsNot Nothing Then
            Dim pos As Integer = tx.SelectionStart
            Dim s As Integer = tx.SelectionLength
            Dim oldLen As Integer = tx.Text.Length

            ' The decimal route tries EditValue first; non-numeric text falls back to adding or
            ' removing a leading one-character sign in the text.
            If Me.NegateButton.Text = ResourceStringResolver.GetString(358618115) Then
                Try
                    Dim d As Decimal = CDec(tx.EditValue)
                    tx.EditValue = Decimal.Negate(d)
                Catch
                    If tx.Text.StartsWith(ResourceStringResolver.GetString(358618115)) Then
                        tx.Text = tx.Text.Substring(1)
                    Else
                        tx.Text = ResourceStringResolver.GetString(358618115) & tx.Text
                    End If
                End Try
                ' Moves the caret by however much the text grew or shrank, floored at 0, and keeps
                ' the selection length; errors from out-of-range positions are swallowed.
                Try : tx.SelectionStart = Math.Max(0, pos + (tx.Text.Length - oldLen)) : tx.SelectionLength = s : Catch : End Try
            Else
                ' Outside negate mode, the same button empties the field instead.
                tx.Text = String.Empty
            End If
        End If
    End Sub

    Friend Shared Sub MoveCaretLeft(ByVal lc As DevExpress.XtraLayout.LayoutControl)
        Dim tme As DevExpress.XtraEditors.TextBoxMaskBox

        tme = TryCast(lc.ActiveControl, DevExpress.XtraEditors.TextBoxMaskBox)
        If tme Is Nothing Then Exit Sub

        Dim tx As DevExpress.XtraEditors.TextEdit = TryCast(tme.Parent, DevExpress.XtraEditors.TextEdit)
        If tx IsNot Nothing Then
            ' The caret never moves below position 0.
            If tx.SelectionStart > 0 Then
                tx.SelectionStart -= 1
            End If
        End If
    End Sub

    Friend Shared Sub MoveCaretRight(ByVal lc As DevExpress.XtraLayout.LayoutControl)
        Dim tme As DevExpress.XtraEditors.TextBoxMaskBox = TryCast(lc.ActiveControl, DevExpress.XtraEditors.TextBoxMaskBox)
        If tme Is Nothing Then Exit Sub

        Dim tx As DevExpress.XtraEditors.TextEdit = TryCast(tme.Parent, DevExpress.XtraEditors.TextEdit)
        If tx IsNot Nothing Then
            tx.SelectionStart += 1
        End If
    End Sub

    ''' <summary>
    ''' Reads the mode straight from NegateButton's text, so it stays in sync with SetNegative and
    ''' the constructor.
    ''' </summary>
    Public Function IsNegative() As Boolean
        Return Me.NegateButton.Text = ResourceStringResolver.GetString(358618115)
    End Function

    Public Sub SetNegative(ByVal value As Boolean)
        If value Then
            Me.NegateButton.Text = ResourceStringResolver.GetString(358618115)
            Me.NegateButton.Image = Nothing
        Else
            Me.NegateButton.Text = String.Empty
            ' Outside negate mode, the icon is reloaded from the control's own resources under a
            ' resolved key, since the text is blanked.
            Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(NumericKeypad))
            Me.NegateButton.Image = CType(resources.GetObject(ResourceStringResolver.GetString(359038182)), System.Drawing.Image)
        End If
    End Sub

    ''' <summary>
    ''' These signatures define the events; only KeyPressed carries data, which is the pressed
    ''' button's text.
    ''' </summary>
    Public Delegate Sub SubmitHandler()
    Public Delegate Sub KeyPressedHandler(ByVal text As String)
    Public Delegate Sub BackspaceHandler()
    Public Delegate Sub ClearHandler()
    Public Delegate Sub NegateHandler()
End Class

Imports NorleNix.Common
''' <summary>
''' Drop-down multi-select control: a text box shows the checked item names joined by commas, and
''' clicking it toggles a CheckedListBox below. Value is a bitmask where bit i maps to item i.
''' </summary>
Public Class CboChkList
    '-------------------------------------------------------------------------
    Private _Value As UInteger

    Public Property Value() As UInteger
        Get
            Return Me._Value
        End Get
        Set(ByVal myValue As UInteger)
            ' Setting Value re-checks the items and rebuilds the text. With items A, B and C,
            ' Value 5 (binary 101) checks A and C and shows "A,C". Bits past the item count are
            ' ignored.
            Dim i As Integer
            Me._Value = myValue
            Me.TextBox1.Text = ""
            For i = 0 To Me.CheckedListBox1.Items.Count - 1
                If ((Me._Value >> i) And 1) = 1 Then
                    Me.CheckedListBox1.SetItemChecked(i, True)
                    ' A comma is added only once the text already holds a name.
                    Me.TextBox1.Text = IIf(Me.TextBox1.Text = "", "", Me.TextBox1.Text + ",") & Me.CheckedListBox1.GetItemText(Me.CheckedListBox1.Items.Item(i))
                Else
                    Me.CheckedListBox1.SetItemChecked(i, False)
                End If
            Next
            ' A zero mask shows a "not used" caption in place of an empty box.
            If Me._Value = 0 Then
                If Language = _Language.ch Then
                    Me.TextBox1.Text = "未使用"
                Else
                    Me.TextBox1.Text = "No Used"
                End If
            End If
        End Set
    End Property

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Me.PictureBox1.Image = My.Resources.XLK
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        Me.PictureBox1.Image = My.Resources.XLK1
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.PictureBox1.Image = My.Resources.XLK
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Me.PictureBox1.Image = My.Resources.XLK1
    End Sub

    ''' <summary>
    ''' Starts collapsed, with the control only as tall as the text box, so the list is hidden.
    ''' </summary>
    Private Sub CboChkList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CheckedListBox1.Visible = False
        Me.Height = Me.TextBox1.Height

    End Sub


    Private Sub CboChkList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.TextBox1.Width = Me.Width
        Me.CheckedListBox1.Width = Me.Width
    End Sub
    ''' <summary>
    ''' The list height is set before the list is shown, so the control grows to show the list and
    ''' shrinks back to the text box when it is hidden.
    ''' </summary>
    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click, PictureBox1.Click
        If Me.CheckedListBox1.Visible = False Then
            SetCheckListBoxHeight()

            Me.CheckedListBox1.Visible = True
            Me.Height = Me.TextBox1.Height + Me.CheckedListBox1.Height
        Else
            Me.CheckedListBox1.Visible = False
            Me.Height = Me.TextBox1.Height
        End If

    End Sub

    Public Sub ClearItems()
        Me.CheckedListBox1.Items.Clear()
    End Sub
    Public Sub AddItem(ByVal Value)
        Me.CheckedListBox1.Items.Add(Value)
    End Sub

    Public Sub AddRangeItem(ByVal Value() As Object)
        Me.CheckedListBox1.Items.AddRange(Value)
    End Sub

    Private Sub SetCheckListBoxHeight()
        Dim g As Graphics = Me.CheckedListBox1.CreateGraphics()
        ' Each item gets a fixed 22 pixels, and the list is capped at 6 items (132 pixels). Longer
        ' lists scroll.
        Dim l_ItemHeight As Integer = 22
        If Me.CheckedListBox1.Items.Count < 6 Then
            Me.CheckedListBox1.Height = Me.CheckedListBox1.Items.Count * l_ItemHeight
        Else
            Me.CheckedListBox1.Height = 6 * l_ItemHeight
        End If
        g.Dispose()
    End Sub

    Public Sub HideCheckedListBox()
        If Me.CheckedListBox1.Visible = True Then
            Me.CheckedListBox1.Visible = False
            Me.Height = Me.TextBox1.Height
        End If
     
    End Sub

    ''' <summary>
    ''' Rebuilds the mask from the checked items, so items 0 and 2 checked gives 1 + 4 = 5. If every
    ''' item ends up unchecked, the previous mask is restored, which re-checks its items, so at
    ''' least one choice remains.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged

        Dim i As Integer
        Dim lastvalue As UInteger = Me.Value
        Dim newvalue As UInteger = 0
        For i = 0 To Me.CheckedListBox1.Items.Count - 1
            If Me.CheckedListBox1.GetItemChecked(i) Then
                newvalue = newvalue + Math.Pow(2, i)
            End If

        Next
        If newvalue <> 0 Then
            Me.Value = newvalue
        Else
            Me.Value = lastvalue
        End If
    End Sub

    ''' <summary>
    ''' The tooltip shows the full text, which may be wider than the box.
    ''' </summary>
    Private Sub TextBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseEnter
        ToolTip1.Show(Me.TextBox1.Text, Me.TextBox1)
    End Sub

    Private Sub TextBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseLeave
        ' An empty tooltip text clears the tip when the mouse leaves.
        ToolTip1.Show("", Me.TextBox1)
    End Sub

    ''' <summary>
    ''' The list collapses as soon as the mouse leaves it.
    ''' </summary>
    Private Sub CheckedListBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedListBox1.MouseLeave
        HideCheckedListBox()
    End Sub
End Class

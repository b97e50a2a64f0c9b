Friend Class TabControlEx
    Inherits TabControl

    Private Const WM_LBUTTONDOWN As Integer = &H201

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Dim index As Integer
        If m.Msg = WM_LBUTTONDOWN Then
            ' Point(Integer) takes x from the low 16 bits of LParam and y from the high 16, which
            ' is how this message packs the click position.
            Dim p As System.Drawing.Point = New System.Drawing.Point(m.LParam.ToInt32())

            For index = 0 To TabPages.Count - 1
                If GetTabRect(index).Contains(p) Then
                    If TabPages(index).Enabled = False Then
                        ' Returning before MyBase.WndProc drops the click, so a disabled tab is
                        ' never selected by mouse.
                        Return
                    End If
                    ' Stop at the first tab under the click; an enabled tab falls through to
                    ' normal handling.
                    Exit For
                End If
            Next
        End If
        MyBase.WndProc(m)
    End Sub
    Protected Overrides Sub OnKeyDown(ByVal ke As System.Windows.Forms.KeyEventArgs)
        Dim iNewPage, i As Integer
        iNewPage = SelectedIndex


        ' Alt alone leaves the key to default handling; plain arrows or Ctrl+Alt move the
        ' selection.
        If ke.KeyCode = Keys.Left AndAlso (ke.Alt = False OrElse ke.Control = True) Then
            ' Scans outward from the current tab. For example, from index 3 it tries 2, 1, 0 and
            ' takes the first enabled page; from index 0 nothing runs.
            For i = iNewPage - 1 To 0 Step -1
                If TabPages(i).Enabled Then
                    SelectedIndex = i
                    Exit For
                End If
            Next
            ' Set even when no enabled tab lies that way, so the selection stays put.
            ke.Handled = True

        ElseIf ke.KeyCode = Keys.Right AndAlso (ke.Alt = False OrElse ke.Control = True) Then
            For i = iNewPage + 1 To TabPages.Count - 1
                If TabPages(i).Enabled Then
                    SelectedIndex = i
                    Exit For
                End If
            Next

            ke.Handled = True

        End If
        MyBase.OnKeyDown(ke)
    End Sub
    Friend Sub DisablePage(ByRef pTabPage As TabPage)
        pTabPage.Enabled = False
    End Sub


    'draw the tab captions and images here instead of relying on the default tab strip drawing
    Private Sub TabControlEx_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Me.DrawItem
        Try
            Dim iLeftOffset As Integer
            Dim iTopOffset As Integer

            Dim _TabRect As System.Drawing.RectangleF = e.Bounds
            Dim _Rect As System.Drawing.RectangleF

            Dim _BackgroundBrush As New SolidBrush(BackColor) ' the control's current back color
            Dim _TextBrush As System.Drawing.Brush

            If TabPages.Item(e.Index).Enabled Then
                _TextBrush = Brushes.Black
            Else
                _TextBrush = Brushes.Gray
            End If
            'set up default format
            Dim sf As New StringFormat
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center

            'Get the real image
            Dim theImage As Bitmap = Nothing
            If Not TabPages.Item(e.Index).ImageIndex = -1 Then
                theImage = CType(ImageList.Images(TabPages.Item(e.Index).ImageIndex), Bitmap)
            End If

            ' adjust the text's rectangle to make room for the image
            If Not TabPages.Item(e.Index).ImageIndex = -1 Then
                ' The caption is shifted right by half the icon width (a 16 px icon gives 8 px),
                ' keeping the same width.
                _Rect = New RectangleF(_TabRect.X + theImage.Width \ 2, _TabRect.Y, _TabRect.Width, _TabRect.Height)
            Else
                _Rect = New RectangleF(_TabRect.X, _TabRect.Y, _TabRect.Width, _TabRect.Height)
            End If
            If (e.State And DrawItemState.Selected) <> 0 Then
                ' erase the selected tab
                e.Graphics.FillRectangle(_BackgroundBrush, e.Bounds)
                e.Graphics.DrawString(TabPages.Item(e.Index).Text, e.Font, _TextBrush, _Rect, sf)
                ' The selected tab's icon is inset 5 px, other tabs' icons 2 px.
                iLeftOffset = 5
                iTopOffset = 5
            Else
                e.Graphics.DrawString(TabPages.Item(e.Index).Text, e.Font, _TextBrush, _Rect, sf)
                iLeftOffset = 2
                iTopOffset = 2
            End If

            If Not TabPages.Item(e.Index).ImageIndex = -1 Then
                ImageList.Draw(e.Graphics, System.Convert.ToInt32(_TabRect.Left) + iLeftOffset, System.Convert.ToInt32(_TabRect.Top) + iTopOffset, TabPages.Item(e.Index).ImageIndex)
            End If
            _BackgroundBrush.Dispose()
            sf.Dispose()
        Catch ex As Exception
        End Try
    End Sub


End Class

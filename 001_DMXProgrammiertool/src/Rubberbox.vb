''' <summary>
''' Draws a dashed rubber-band rectangle while the mouse is dragged over a panel, then marks every
''' picture box lying wholly inside it with a FixedSingle border. RubberBoxMouseDown must run first,
''' because it stores the origin that move and up use. RubberBoxMouseMove erases the old frame and
''' draws the new one. RubberBoxMouseUp clears the old selection and picks the enclosed boxes.
''' RubberBoxLeave aborts the drag. The frame is reversible, so drawing it a second time erases it.
''' </summary>
Module Rubberbox
    ' Koordinaten 
    Dim Rubberpos As Drawing.Point
    Dim RubberPos_orig As Drawing.Point
    Dim RubberSize As Drawing.Size
    Dim i As Int32
    ''' <summary>
    ''' True while a frame is on screen, so RemoveRubberBox inverts the pixels back only once and
    ''' never leaves a stray frame behind.
    ''' </summary>
    Private RubberVisible As Boolean = False
    Private RubberCancel As Boolean = False

    Friend Sub DrawRubberBox()
        RubberVisible = True
        ControlPaint.DrawReversibleFrame( _
            New Rectangle(Rubberpos, RubberSize), _
            Color.White, _
            FrameStyle.Dashed)
    End Sub

    Friend Sub RemoveRubberBox()
        If RubberVisible Then
            ControlPaint.DrawReversibleFrame( _
                New Rectangle(Rubberpos, RubberSize), _
                Color.White, _
                FrameStyle.Dashed)
        End If
        RubberVisible = False
    End Sub


    Friend Sub RubberBoxMouseDown(ByRef Panel1 As Panel, ByVal e As System.Windows.Forms.MouseEventArgs)
        Panel1.Select()
        RubberCancel = False
        RubberPos_orig = New Drawing.Point(e.X, e.Y)
        ' The origin stays in panel client coordinates for the hit test, while the drawing
        ' position is converted to screen coordinates for DrawReversibleFrame.
        Rubberpos = Panel1.PointToScreen(RubberPos_orig)
        RubberSize = New System.Drawing.Size(0, 0)
        DrawRubberBox()

    End Sub


    Friend Sub RubberBoxMouseMove(ByRef Panel1 As Panel, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim x, y As Integer
        If (e.Button <> Windows.Forms.MouseButtons.None) And Not RubberCancel Then
            x = e.X
            y = e.Y

            ' The mouse is clamped to the client area, so the frame cannot grow beyond the panel.
            If x < 0 Then x = 0
            If x > Panel1.ClientSize.Width Then x = Panel1.ClientSize.Width
            If y < 0 Then y = 0
            If y > Panel1.ClientSize.Height Then y = Panel1.ClientSize.Height

            RemoveRubberBox()
            ' Size goes negative when dragging left or up. For example, origin (50,40) with the
            ' mouse at (10,100) gives a size of (-40,60).
            RubberSize = New Size(x - RubberPos_orig.X, y - RubberPos_orig.Y)

            DrawRubberBox()
        End If
    End Sub

    Friend Sub RubberBoxMouseUp(ByRef DeviceArray() As System.Windows.Forms.PictureBox)
        Dim Temp, left, right, top, bottom As Integer

        ' The old selection is cleared before the cancel check, so even a cancelled drag deselects
        ' everything.
        For i = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1

            If DeviceArray(i).BorderStyle = BorderStyle.FixedSingle Then DeviceArray(i).BorderStyle = BorderStyle.Fixed3D

        Next


        If RubberCancel Then Exit Sub

        RemoveRubberBox()

        left = RubberPos_orig.X
        right = left + RubberSize.Width
        ' Normalises the edges. With the example above, left 50 and right 10 swap to 10..50, while
        ' top and bottom stay 40..100.
        If left > right Then
            Temp = left
            left = right
            right = Temp
        End If

        top = RubberPos_orig.Y
        bottom = top + RubberSize.Height
        If top > bottom Then
            Temp = top
            top = bottom
            bottom = Temp
        End If

        For i = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1

            ' A box counts only if all four of its edges fall inside the rectangle. Its Location
            ' is compared directly with the client-coordinate bounds.
            If (DeviceArray(i).Location.X >= left) And (DeviceArray(i).Location.Y >= top) And _
                    (DeviceArray(i).Location.X + DeviceArray(i).Width <= right) And _
                        (DeviceArray(i).Location.Y + DeviceArray(i).Height <= bottom) Then



                DeviceArray(i).BorderStyle = BorderStyle.FixedSingle
            End If
        Next i

    End Sub

    Friend Sub RubberBoxLeave()
        RemoveRubberBox()
        ' After a cancel, later mouse moves do nothing, and mouse up only clears the old
        ' selection.
        RubberCancel = True
    End Sub
End Module

Namespace FormBorderless

    ''' <summary>
    ''' Lets a borderless form be resized by dragging its client edges (the Grip-wide band along
    ''' each side named in Compass).
    ''' </summary>
    Public Class Resizer

        ''' <summary>
        ''' Flags lets sides combine into corners, e.g. North Or West = 9; All = 15 sets every side.
        ''' </summary>
        <Flags()>
        Public Enum CardinalDirection
            North = 1
            East = 2
            South = 4
            West = 8
            All = 15
        End Enum

        Private Const Grip As Integer = 8
        Private ReadOnly m_Form As Form
        ''' <summary>
        ''' Non-zero only while a left-button resize is under way; holds the side or corner being
        ''' dragged.
        ''' </summary>
        Private m_Edge As CardinalDirection
        ''' <summary>
        ''' Screen position of the mouse and form bounds at the press; each move is measured from
        ''' these, not from the previous move.
        ''' </summary>
        Private m_Start As Point
        Private m_Bounds As Rectangle

        ''' <summary>
        ''' Starts at 0, so EdgeAt masks every hit away and nothing resizes until sides are
        ''' assigned.
        ''' </summary>
        Public Property Compass As CardinalDirection

        Public Sub New(ByVal Form As Form)
            m_Form = Form
            AddHandler Form.MouseDown, AddressOf Form_MouseDown
            AddHandler Form.MouseMove, AddressOf Form_MouseMove
            AddHandler Form.MouseUp, AddressOf Form_MouseUp
        End Sub

        Private Function EdgeAt(ByVal p As Point) As CardinalDirection
            Dim d As CardinalDirection = 0
            If p.Y < Grip Then d = d Or CardinalDirection.North
            ' Example: client 300x200 and point (3,195) gives South (195 >= 192) and West (3 < 8),
            ' 12 before the Compass mask. A client under 16 pixels wide or high can report
            ' opposite sides together.
            If p.Y >= m_Form.ClientSize.Height - Grip Then d = d Or CardinalDirection.South
            If p.X < Grip Then d = d Or CardinalDirection.West
            If p.X >= m_Form.ClientSize.Width - Grip Then d = d Or CardinalDirection.East
            Return d And Compass
        End Function

        Private Sub Form_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            ' A press with any other button clears the edge, so only a left drag resizes; the
            ' start values are stored either way.
            m_Edge = If(e.Button = MouseButtons.Left, EdgeAt(e.Location), 0)
            m_Start = Control.MousePosition
            m_Bounds = m_Form.Bounds
        End Sub

        Private Sub Form_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            m_Edge = 0
        End Sub

        Private Sub Form_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            ' With no drag under way, only the cursor shape follows the pointer; Dragger reads
            ' that cursor to leave edge presses to this class.
            If m_Edge = 0 Then
                Select Case EdgeAt(e.Location)
                    Case CardinalDirection.North, CardinalDirection.South
                        m_Form.Cursor = Cursors.SizeNS
                    Case CardinalDirection.East, CardinalDirection.West
                        m_Form.Cursor = Cursors.SizeWE
                    Case CardinalDirection.North Or CardinalDirection.West, CardinalDirection.South Or CardinalDirection.East
                        m_Form.Cursor = Cursors.SizeNWSE
                    Case CardinalDirection.North Or CardinalDirection.East, CardinalDirection.South Or CardinalDirection.West
                        m_Form.Cursor = Cursors.SizeNESW
                    Case Else
                        m_Form.Cursor = Cursors.Default
                End Select
                Return
            End If
            Dim dx As Integer = Control.MousePosition.X - m_Start.X
            Dim dy As Integer = Control.MousePosition.Y - m_Start.Y
            Dim r As Rectangle = m_Bounds
            If (m_Edge And CardinalDirection.East) <> 0 Then r.Width = Math.Max(m_Form.MinimumSize.Width, m_Bounds.Width + dx)
            If (m_Edge And CardinalDirection.South) <> 0 Then r.Height = Math.Max(m_Form.MinimumSize.Height, m_Bounds.Height + dy)
            ' Example: Bounds X=100, Width=300 and dx=-50 give Width 350 and X 50, so the right
            ' edge stays put; with a minimum width of 200 and dx=+150, Width stops at 200 and X at
            ' 200.
            If (m_Edge And CardinalDirection.West) <> 0 Then
                r.Width = Math.Max(m_Form.MinimumSize.Width, m_Bounds.Width - dx)
                r.X = m_Bounds.Right - r.Width
            End If
            If (m_Edge And CardinalDirection.North) <> 0 Then
                r.Height = Math.Max(m_Form.MinimumSize.Height, m_Bounds.Height - dy)
                r.Y = m_Bounds.Bottom - r.Height
            End If
            ' Location and size are applied in one assignment, so they change in the same step.
            m_Form.Bounds = r
        End Sub

    End Class

    ''' <summary>
    ''' Moves the form of each given control while that control is dragged with the left button.
    ''' On a form, a press on a resize edge (cursor other than Default) is left to the Resizer.
    ''' </summary>
    Public Class Dragger

        ''' <summary>
        ''' Form location minus mouse screen position at the press; adding it to later mouse
        ''' positions keeps the grab point under the pointer. All registered controls share this
        ''' field.
        ''' </summary>
        Private m_Offset As Size
        Private m_Dragging As Boolean

        Public Sub New(ByVal Controls As Object())
            ' Each element must be a Control, or the loop's cast throws.
            For Each c As Control In Controls
                AddHandler c.MouseDown, AddressOf Control_MouseDown
                AddHandler c.MouseMove, AddressOf Control_MouseMove
                AddHandler c.MouseUp, AddressOf Control_MouseUp
            Next
        End Sub

        Private Sub Control_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim c As Control = CType(sender, Control)
            ' A press on a form whose cursor is not Default starts no move; this relies on Resizer
            ' having set that cursor during the preceding mouse moves.
            m_Dragging = e.Button = MouseButtons.Left And Not (TypeOf c Is Form And c.Cursor IsNot Cursors.Default)
            m_Offset = New Size(c.FindForm.Location.X - Control.MousePosition.X, c.FindForm.Location.Y - Control.MousePosition.Y)
        End Sub

        Private Sub Control_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            If m_Dragging Then CType(sender, Control).FindForm.Location = Control.MousePosition + m_Offset
        End Sub

        Private Sub Control_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            m_Dragging = False
        End Sub

    End Class

End Namespace

' Returns the tag form to an empty state by clearing its list and text fields, freeing any
' cover-art bitmap handle and zeroing picture and comment navigation.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

    Private Sub ResetTagContents()
        Try
            ClearTagList()

            ComboBox_Genre.Text = ""

            TextBox_Comment.Text = ""

            Label_Comments.Text = My.Resources.GlobalString.PlayList_Comment

            TextBox_CommentDescription.Text = ""

            ' The handle is zeroed and the picture box redrawn only when a bitmap was held, so a
            ' repeated reset skips this work.
            If m_hBitmapPicture <> IntPtr.Zero Then
                ' gdi32 is missing outside Windows; its failure must not stop the reset.
                Try : DeleteObject(m_hBitmapPicture) : Catch : End Try
                m_hBitmapPicture = IntPtr.Zero
                PictureBox_CoverArt.Refresh()
            End If

            Button_Picture_Previous.Enabled = False
            Button_Picture_Next.Enabled = False

            ' Index zero with "0/0" shows that no picture is loaded.
            m_nPictureIndex = 0
            Label_DisplayedPicture.Text = "0/0"
            Label_PictureDesc.Text = ""

            Button_Comment_Next.Enabled = False
            m_nCommentIndex = 0
            Label_DisplayedComment.Text = "0"
            Button_Comment_Previous.Enabled = False

        Catch ex As Exception
            ' Any exception ends the reset early, leaving later fields unchanged, and is only
            ' logged.
            LogsForm_Add(ex.Message & "in Function ResetTagContents")
        End Try
    End Sub
End Class

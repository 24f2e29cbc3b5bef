' Provides two styled WinForms controls. Inf_B is a flat white button with a blue border that
' shrinks one pixel each way while pressed and grows back on release. Inf_Panel is a
' double-buffered panel that paints its own white fill and blue outline.
Imports System.Drawing.Drawing2D
Public Class Inf_B
    Inherits Button

    Public Sub New()
        BackColor = Color.White
        FlatAppearance.BorderColor = Color.Blue
        FlatAppearance.BorderSize = 1
        FlatAppearance.MouseDownBackColor = Color.Azure
        FlatAppearance.MouseOverBackColor = Color.SeaShell
        FlatStyle = Windows.Forms.FlatStyle.Flat
        Font = New Font("Tahoma", 8.0!, FontStyle.Regular, GraphicsUnit.Point, 204)
        Name = "Text"
        Size = New Size(177, 30)
        TabIndex = 3
        UseVisualStyleBackColor = False
    End Sub

    Public Sub Mouse_Down() Handles Me.MouseDown
        ' While pressed, 177x30 becomes 176x29, and the release handler adds the pixel back.
        Me.Size = New Size(Me.Size.Width - 1, Me.Size.Height - 1)
    End Sub
    Public Sub Mouse_Up() Handles Me.MouseUp
        Me.Size = New Size(Me.Size.Width + 1, Me.Size.Height + 1)
        ' Focus moves to Form1.Txt_focus after every release, so the button never keeps focus.
        Form1.Txt_focus.Focus()
    End Sub
End Class
Public Class Inf_Panel
    Inherits Panel

    Public Sub New()
        ' With UserPaint and AllPaintingInWmPaint set, OnPaint draws everything, and ResizeRedraw
        ' repaints the border after a resize.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        BackColor = Color.White
        Size = New Size(177, 40)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Using br As New SolidBrush(BackColor)
            e.Graphics.FillRectangle(br, ClientRectangle)
        End Using
        ' Subtracting one keeps the right and bottom border lines inside the client area.
        e.Graphics.DrawRectangle(Pens.Blue, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
    End Sub

End Class

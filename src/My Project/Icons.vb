Namespace My.Resources

    ''' <summary>
    ''' Icons of the program drawn in code instead of read from a resource file. Each property
    ''' returns a new Bitmap, as a generated resource property would.
    ''' </summary>
    Friend Class Icons

        ''' <summary>
        ''' A 48 x 48 printer with a sheet going in at the top and a printed sheet coming out.
        ''' </summary>
        Friend Shared ReadOnly Property print48() As Bitmap
            Get
                Dim bmp As New Bitmap(48, 48, Imaging.PixelFormat.Format32bppArgb)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                    g.Clear(Color.Transparent)

                    ' Sheet waiting at the back.
                    Using paper As New SolidBrush(Color.White), edge As New Pen(Color.FromArgb(150, 150, 150))
                        g.FillRectangle(paper, 13, 4, 22, 16)
                        g.DrawRectangle(edge, 13, 4, 22, 16)
                    End Using

                    ' Printer body.
                    Dim body As New Rectangle(4, 16, 40, 20)
                    Using path As Drawing2D.GraphicsPath = RoundedRect(body, 4)
                        Using fill As New Drawing2D.LinearGradientBrush(body, Color.FromArgb(130, 138, 150), Color.FromArgb(62, 68, 78), Drawing2D.LinearGradientMode.Vertical)
                            g.FillPath(fill, path)
                        End Using
                        Using edge As New Pen(Color.FromArgb(45, 48, 55))
                            g.DrawPath(edge, path)
                        End Using
                    End Using

                    ' Paper slot and the ready light.
                    Using slot As New SolidBrush(Color.FromArgb(30, 32, 36))
                        g.FillRectangle(slot, 10, 29, 28, 3)
                    End Using
                    Using lamp As New SolidBrush(Color.FromArgb(90, 220, 90))
                        g.FillEllipse(lamp, 36, 20, 4, 4)
                    End Using

                    ' Printed sheet coming out, with lines of text.
                    Using paper As New SolidBrush(Color.White), edge As New Pen(Color.FromArgb(150, 150, 150))
                        g.FillRectangle(paper, 12, 30, 24, 15)
                        g.DrawRectangle(edge, 12, 30, 24, 15)
                    End Using
                    Using ink As New Pen(Color.FromArgb(70, 110, 180), 1.5F)
                        g.DrawLine(ink, 15, 35, 33, 35)
                        g.DrawLine(ink, 15, 38, 33, 38)
                        g.DrawLine(ink, 15, 41, 27, 41)
                    End Using
                End Using
                Return bmp
            End Get
        End Property

        Private Shared Function RoundedRect(ByVal r As Rectangle, ByVal radius As Integer) As Drawing2D.GraphicsPath
            Dim path As New Drawing2D.GraphicsPath
            Dim d As Integer = radius * 2
            path.AddArc(r.X, r.Y, d, d, 180, 90)
            path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
            path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
            path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
            path.CloseFigure()
            Return path
        End Function
    End Class

End Namespace

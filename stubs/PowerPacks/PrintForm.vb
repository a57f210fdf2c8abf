' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm (not to be had here): prints a
' picture of a form through System.Drawing.Printing. Own code, only the members the callers use.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    ''' <summary>Prints a form's client area, scaled to fit the page's margins.</summary>
    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            ClientAreaOnly
        End Enum

        Private m_PrinterSettings As PrinterSettings

        Public Sub New()
        End Sub

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Public Property Form As Form
        Public Property DocumentName As String = "document"
        ''' <summary>PrintToPrinter, or PrintToFile (to PrintFileName).</summary>
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrintFileName As String

        ''' <summary>Printer and page settings; a new default one when none was given.</summary>
        Public Property PrinterSettings As PrinterSettings
            Get
                If m_PrinterSettings Is Nothing Then m_PrinterSettings = New PrinterSettings
                Return m_PrinterSettings
            End Get
            Set(ByVal value As PrinterSettings)
                m_PrinterSettings = value
            End Set
        End Property

        Public Sub Print(ByVal PrintForm As Form, ByVal PrintOption As PrintOption)
            Using image As New Bitmap(Math.Max(1, PrintForm.ClientSize.Width), Math.Max(1, PrintForm.ClientSize.Height))
                Using g As Graphics = Graphics.FromImage(image)
                    ' The form's window sits up and left of its client area by the borders and caption.
                    Dim client As Point = PrintForm.PointToScreen(Point.Empty)
                    DrawControl(PrintForm, g, New Point(PrintForm.Left - client.X, PrintForm.Top - client.Y))
                End Using
                PrintImage(image)
            End Using
        End Sub

        ''' <summary>
        ''' Draws c with its top left at At, then its visible children over it, bottom first (Mono's
        ''' DrawToBitmap leaves children out; where it does not, they are drawn twice, identically).
        ''' </summary>
        Private Shared Sub DrawControl(ByVal c As Control, ByVal g As Graphics, ByVal At As Point)
            Using b As New Bitmap(Math.Max(1, c.Width), Math.Max(1, c.Height))
                c.DrawToBitmap(b, New Rectangle(Point.Empty, b.Size))
                g.DrawImageUnscaled(b, At)
            End Using
            ' Children sit in c's client area, which may be offset inside c's window (borders, caption).
            Dim client As Point = c.PointToScreen(Point.Empty)
            Dim window As Point = If(c.Parent Is Nothing, c.Location, c.Parent.PointToScreen(c.Location))
            For i As Integer = c.Controls.Count - 1 To 0 Step -1
                Dim child As Control = c.Controls(i)
                If child.Visible Then DrawControl(child, g, New Point(At.X + client.X - window.X + child.Left, At.Y + client.Y - window.Y + child.Top))
            Next
        End Sub

        Private Sub PrintImage(ByVal image As Bitmap)
            Dim settings As PrinterSettings = PrinterSettings
            If PrintAction = PrintAction.PrintToFile Then
                settings.PrintToFile = True
                settings.PrintFileName = PrintFileName
            End If
            Using doc As New PrintDocument
                doc.DocumentName = DocumentName
                doc.PrinterSettings = settings
                doc.DefaultPageSettings = CType(settings.DefaultPageSettings.Clone(), PageSettings)
                AddHandler doc.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                              ' Fit into the margins, keeping the aspect ratio.
                                              Dim m As Rectangle = e.MarginBounds
                                              Dim k As Single = Math.Min(m.Width / image.Width, m.Height / image.Height)
                                              e.Graphics.DrawImage(image, m.X, m.Y, image.Width * k, image.Height * k)
                                          End Sub
                doc.PrintController = New StandardPrintController
                doc.Print()
            End Using
        End Sub

    End Class

End Namespace

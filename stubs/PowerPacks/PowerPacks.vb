' Stand-in for Microsoft.VisualBasic.PowerPacks (ShapeContainer, LineShape, Printing.PrintForm), which
' can't be had here. Only the members CALVERIO calls.
Option Strict Off
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    ' Holds the shapes. It never shows a window of its own, so it hides none of the parent's controls and
    ' takes none of their clicks: its shapes are drawn on the parent's Paint event, over the parent's
    ' background, at the container's place in the parent.
    Public Class ShapeContainer
        Inherits UserControl

        Private _shapes As ShapeCollection
        Private hooked As Control

        Public Sub New()
            _shapes = New ShapeCollection(Me)
            MyBase.SetVisibleCore(False)
        End Sub

        Public ReadOnly Property Shapes() As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
            MyBase.SetVisibleCore(False)
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            If hooked IsNot Nothing Then RemoveHandler hooked.Paint, AddressOf ParentPaint
            hooked = Parent
            If hooked IsNot Nothing Then AddHandler hooked.Paint, AddressOf ParentPaint
            MyBase.OnParentChanged(e)
            Redraw()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso hooked IsNot Nothing Then RemoveHandler hooked.Paint, AddressOf ParentPaint
            hooked = Nothing
            MyBase.Dispose(disposing)
        End Sub

        Friend Sub Redraw()
            If hooked IsNot Nothing Then hooked.Invalidate()
        End Sub

        ' A hidden control is left out of docking, so a container docked to fill gets its origin here.
        Private Sub ParentPaint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim o As Point = If(Dock = DockStyle.Fill, hooked.DisplayRectangle.Location, Location)
            For Each s As Shape In _shapes
                If s.Visible Then s.Draw(e.Graphics, o.X, o.Y)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private owner As ShapeContainer

        Friend Sub New(ByVal container As ShapeContainer)
            owner = container
        End Sub

        Public Sub AddRange(ByVal shapes() As Shape)
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            MyBase.InsertItem(index, item)
            item.Parent = owner
        End Sub
    End Class

    Public MustInherit Class Shape
        Private _parent As ShapeContainer
        Private _visible As Boolean = True
        Private _color As Color = SystemColors.WindowText
        Private _width As Integer = 1

        Public Property Name() As String

        Public Property Parent() As ShapeContainer
            Get
                Return _parent
            End Get
            Set(ByVal value As ShapeContainer)
                If value Is _parent Then Return
                If _parent IsNot Nothing Then _parent.Shapes.Remove(Me) : _parent.Redraw()
                _parent = value
                If value IsNot Nothing AndAlso Not value.Shapes.Contains(Me) Then value.Shapes.Add(Me)
                Changed()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Public Property BorderColor() As Color
            Get
                Return _color
            End Get
            Set(ByVal value As Color)
                _color = value
                Changed()
            End Set
        End Property

        Public Property BorderWidth() As Integer
            Get
                Return _width
            End Get
            Set(ByVal value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Sub Show()
            Visible = True
        End Sub

        Public Sub Hide()
            Visible = False
        End Sub

        Protected Sub Changed()
            If _parent IsNot Nothing Then _parent.Redraw()
        End Sub

        ' Draws the shape; dx, dy place the container's origin in the surface drawn on.
        Friend MustOverride Sub Draw(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
    End Class

    Public Class LineShape
        Inherits Shape

        Private _x1, _y1, _x2, _y2 As Integer

        Public Property X1() As Integer
            Get
                Return _x1
            End Get
            Set(ByVal value As Integer)
                _x1 = value
                Changed()
            End Set
        End Property

        Public Property Y1() As Integer
            Get
                Return _y1
            End Get
            Set(ByVal value As Integer)
                _y1 = value
                Changed()
            End Set
        End Property

        Public Property X2() As Integer
            Get
                Return _x2
            End Get
            Set(ByVal value As Integer)
                _x2 = value
                Changed()
            End Set
        End Property

        Public Property Y2() As Integer
            Get
                Return _y2
            End Get
            Set(ByVal value As Integer)
                _y2 = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer)
            Using p As New Pen(BorderColor, BorderWidth)
                g.DrawLine(p, _x1 + dx, _y1 + dy, _x2 + dx, _y2 + dy)
            End Using
        End Sub
    End Class

    Namespace Printing

        ' Prints a picture of a form, scaled to fit inside the page margins, by PrintAction.
        Public Class PrintForm
            Inherits Component

            Public Enum PrintOption
                ClientAreaOnly
                FullWindow
            End Enum

            Public Property Form() As Form
            Public Property PrintAction() As PrintAction = PrintAction.PrintToPrinter
            Public Property PrinterSettings() As PrinterSettings
            Public Property PrintFileName() As String
            Public Property DocumentName() As String = "document"

            Public Sub New()
            End Sub

            Public Sub New(ByVal container As IContainer)
                container.Add(Me)
            End Sub

            Public Sub Print(ByVal printForm As Form, ByVal printFormOption As PrintOption)
                Form = printForm
                Using img As Bitmap = Capture(printForm, printFormOption), doc As New PrintDocument()
                    doc.DocumentName = DocumentName
                    ' Margins and orientation come from PrinterSettings.DefaultPageSettings, where the callers set them.
                    If PrinterSettings IsNot Nothing Then
                        doc.PrinterSettings = PrinterSettings
                        doc.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                    End If
                    AddHandler doc.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                                  ' Mono's MarginBounds mixes the margins up on a landscape page, so the
                                                  ' area inside the margins is worked out from the page settings.
                                                  Dim ps As PageSettings = e.PageSettings
                                                  Dim w As Integer = If(ps.Landscape, ps.PaperSize.Height, ps.PaperSize.Width)
                                                  Dim h As Integer = If(ps.Landscape, ps.PaperSize.Width, ps.PaperSize.Height)
                                                  Dim m As New Rectangle(ps.Margins.Left, ps.Margins.Top, w - ps.Margins.Left - ps.Margins.Right, h - ps.Margins.Top - ps.Margins.Bottom)
                                                  Dim k As Double = Math.Min(m.Width / img.Width, m.Height / img.Height)
                                                  ' Mono's preview draws every page upright, landscape or not: the picture is kept inside it.
                                                  If PrintAction = PrintAction.PrintToPreview Then k = Math.Min(k, (ps.PaperSize.Width - m.Left - ps.Margins.Right) / img.Width)
                                                  e.Graphics.DrawImage(img, m.Left, m.Top, CInt(img.Width * k), CInt(img.Height * k))
                                              End Sub
                    Select Case PrintAction
                        Case PrintAction.PrintToPreview
                            Using dlg As New PrintPreviewDialog()
                                dlg.Document = doc
                                dlg.ShowDialog(printForm)
                            End Using
                        Case PrintAction.PrintToFile
                            ' Mono's PrinterSettings.PrintToFile fails when CUPS has no printer, and when it
                            ' has one it sends the job to that printer as well as writing the PostScript
                            ' file; so the picture is written to PrintFileName here, as a PNG image.
                            img.Save(PrintFileName, System.Drawing.Imaging.ImageFormat.Png)
                        Case Else
                            doc.Print()
                    End Select
                End Using
            End Sub

            Private Shared Function Capture(ByVal f As Form, ByVal opt As PrintOption) As Bitmap
                ' Control.DrawToBitmap under Mono paints the form alone, without its child controls, so the
                ' picture is taken from the screen (the caller refreshes the form first). Where no window
                ' manager draws a frame, the client area starts at the window's corner and is all there is.
                ' Under X the menu or dialog just closed is still on the screen until the pending events
                ' are handled, and the form repaints beneath it, so they are handled first.
                Application.DoEvents()
                Dim r As Rectangle = f.RectangleToScreen(f.ClientRectangle)
                If opt = PrintOption.FullWindow AndAlso r.Location <> f.Location Then r = f.Bounds
                Dim bmp As New Bitmap(r.Width, r.Height)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.CopyFromScreen(r.Location, Point.Empty, r.Size)
                End Using
                Return bmp
            End Function
        End Class

    End Namespace

End Namespace

' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): the shapes and the PrintForm
' component that the forms use, drawn and printed with plain Windows Forms.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Enum FillStyle
        Transparent = 0
        Solid = 1
    End Enum

    Public MustInherit Class Shape
        Inherits Component
        Friend Container As ShapeContainer
        Private mVisible As Boolean = True
        Public Property Name As String
        Public Property Enabled As Boolean = True
        Public Property SelectionColor As Color

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Protected Sub Changed()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class OvalShape
        Inherits Shape
        Private mBounds As New Rectangle(0, 0, 75, 23)
        Private mFillColor As Color = Color.Transparent
        Private mFillStyle As FillStyle = FillStyle.Transparent
        ''' <summary>
        ''' BorderColor is set here without repainting the container, unlike in the real OvalShape,
        ''' which redraws when its border colour changes.
        ''' </summary>
        Public Property BorderColor As Color = Color.Black

        Public Property FillColor As Color
            Get
                Return mFillColor
            End Get
            Set(value As Color)
                mFillColor = value
                Changed()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return mFillStyle
            End Get
            Set(value As FillStyle)
                mFillStyle = value
                Changed()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return mBounds.Location
            End Get
            Set(value As Point)
                mBounds.Location = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return mBounds.Size
            End Get
            Set(value As Size)
                mBounds.Size = value
                Changed()
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return mBounds.X
            End Get
            Set(value As Integer)
                Location = New Point(value, mBounds.Y)
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return mBounds.Y
            End Get
            Set(value As Integer)
                Location = New Point(mBounds.X, value)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mBounds.Width
            End Get
            Set(value As Integer)
                Size = New Size(value, mBounds.Height)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return mBounds.Height
            End Get
            Set(value As Integer)
                Size = New Size(mBounds.Width, value)
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            If mFillStyle = FillStyle.Solid Then
                Using b As New SolidBrush(mFillColor)
                    g.FillEllipse(b, mBounds)
                End Using
            End If
            Using p As New Pen(BorderColor)
                g.DrawEllipse(p, mBounds)
            End Using
        End Sub
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property BorderColor As Color = Color.Black
        ''' <summary>
        ''' In this stub, X1, Y1, X2, Y2 and BorderColor change without repainting the container,
        ''' unlike in the real LineShape, which redraws when they are set.
        ''' </summary>
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(g As Graphics)
            Using p As New Pen(BorderColor)
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly mOwner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            mOwner = owner
        End Sub

        ''' <summary>
        ''' Only AddRange links a shape to its container. A shape added with the inherited Add is
        ''' still drawn, but its later changes do not repaint the container, unlike in the real
        ''' ShapeCollection.
        ''' </summary>
        Public Overloads Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                s.Container = mOwner
                Add(s)
            Next
            mOwner.Invalidate()
        End Sub
    End Class

    ' Covers its parent, lies behind the parent's other controls and draws the shapes.
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If Parent IsNot Nothing Then SendToBack()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each s As Shape In Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub
    End Class

    Namespace Printing

        ' Prints an image of its form's client area.
        Public Class PrintForm
            Inherits Component
            Public Property DocumentName As String
            Public Property Form As Form
            Public Property PrintAction As PrintAction
            Public Property PrinterSettings As New PrinterSettings
            Public Property PrintFileName As String

            Public Sub New(container As IContainer)
                If container IsNot Nothing Then container.Add(Me)
            End Sub

            Public Sub Print()
                Using image As New Bitmap(Form.ClientSize.Width, Form.ClientSize.Height)
                    Form.DrawToBitmap(image, New Rectangle(Point.Empty, Form.ClientSize))
                    Using doc As New PrintDocument
                        doc.DocumentName = DocumentName
                        If PrinterSettings IsNot Nothing Then doc.PrinterSettings = PrinterSettings
                        If PrintAction = PrintAction.PrintToFile Then
                            doc.PrinterSettings.PrintToFile = True
                            doc.PrinterSettings.PrintFileName = PrintFileName
                        End If
                        ' Every PrintAction other than PrintToFile sends the page to the printer
                        ' here, PrintToPreview included, whereas the real PrintForm shows a print
                        ' preview for PrintToPreview.
                        AddHandler doc.PrintPage, Sub(sender, e) e.Graphics.DrawImage(image, e.MarginBounds.Location)
                        doc.Print()
                    End Using
                End Using
            End Sub
        End Class

    End Namespace

End Namespace

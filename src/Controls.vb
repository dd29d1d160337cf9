Imports System.Drawing.Drawing2D
Public Class Tamiltxt
    Inherits TextBox
End Class
Public Class NoEnterColumn
    Inherits DataGridViewTextBoxColumn
End Class
Public Class MyDGVSearch
    Inherits MyDataGridView
End Class
Module Roundshapemod
    ' Gives the control rounded corners of the given radius.
    Public Sub RoundShape(ByVal ctl As Control, ByVal radius As Integer)
        ' Each arc fills a radius-by-radius square in one corner, so the curve's own radius is
        ' half the argument: a radius of 20 rounds each corner inside a 20 by 20 square.
        Dim p As New GraphicsPath()
        Dim w As Integer = ctl.Width, h As Integer = ctl.Height
        p.AddArc(0, 0, radius, radius, 180, 90)
        p.AddArc(w - radius, 0, radius, radius, 270, 90)
        p.AddArc(w - radius, h - radius, radius, radius, 0, 90)
        p.AddArc(0, h - radius, radius, radius, 90, 90)
        p.CloseFigure()
        ' The region clips painting and mouse hits, and it is built from the current size, so a
        ' control resized later keeps its old outline until this runs again.
        ctl.Region = New Region(p)
    End Sub
End Module
' A tab control whose pages are forms: TabPages.Add(form) shows the form inside a new tab.
Public Class MDITabControl
    Inherits TabControl
    Private Pages As FormTabPages
    ''' <summary>
    ''' Shadows hides the base property only through an MDITabControl reference; code holding the
    ''' control as a plain TabControl gets the ordinary collection, without Add(Form).
    ''' </summary>
    Public Shadows ReadOnly Property TabPages() As FormTabPages
        Get
            If Pages Is Nothing Then Pages = New FormTabPages(Me)
            Return Pages
        End Get
    End Property
End Class
Public Class FormTabPages
    Inherits TabControl.TabPageCollection
    Private Owner As TabControl
    Public Sub New(ByVal Owner As TabControl)
        MyBase.New(Owner)
        Me.Owner = Owner
    End Sub
    Public Overloads Sub Add(ByVal F As Form)
        Dim Page As New TabPage(F.Text)
        ' A form must stop being top-level before another control can hold it.
        F.TopLevel = False
        F.FormBorderStyle = FormBorderStyle.None
        F.Dock = DockStyle.Fill
        Page.Controls.Add(F)
        MyBase.Add(Page)
        Owner.SelectedTab = Page
        ' Closing the form removes its page; Owner is typed as TabControl, so this removal goes
        ' through the base collection.
        AddHandler F.FormClosed, Sub()
                                     Owner.SelectedIndex = -1
                                     Owner.TabPages.Remove(Page)
                                 End Sub
        F.Show()
    End Sub
End Class

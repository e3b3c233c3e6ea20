Imports System.Reflection
Imports CyneRa.DisplayUnit

''' <summary>
''' Reaches the program's forms as a user would: controls by name, events raised on the control,
''' and the forms' own timers run by pumping messages.
''' </summary>
Module Gui
    Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    Function MenuItem(form As Form, ParamArray path() As String) As ToolStripMenuItem
        Dim item = CType(form.MainMenuStrip.Items(path(0)), ToolStripMenuItem)
        For Each name In path.Skip(1)
            item = CType(item.DropDownItems(name), ToolStripMenuItem)
        Next
        Return item
    End Function

    ''' <summary>Raises a protected event method such as OnClick on a control.</summary>
    Sub Raise(target As Control, method As String)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>Pumps messages until done() holds or the seconds run out; returns done().</summary>
    Function Pump(done As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim until = Date.Now.AddSeconds(seconds)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return done()
    End Function

    Function Render(gauge As Unit) As Bitmap
        Dim bmp As New Bitmap(80, 80)
        gauge.DrawToBitmap(bmp, New Rectangle(0, 0, 80, 80))
        Return bmp
    End Function

    Function PixelAt(gauge As Unit, x As Integer, y As Integer) As Integer
        Using bmp = Render(gauge)
            Return bmp.GetPixel(x, y).ToArgb
        End Using
    End Function

    ''' <summary>The Err.Number that action raises, or 0.</summary>
    Function ErrorNumber(action As Action) As Integer
        Try
            action()
        Catch ex As Exception
            Return Err.Number
        End Try
        Return 0
    End Function

    Function ShownForm2() As TestDisplayUnit.Form2
        Dim form As New TestDisplayUnit.Form2
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>The assembly whose details My.Application.Info reports in this process.</summary>
    Function RunningAssembly() As Assembly
        Return If(Assembly.GetEntryAssembly(), GetType(Unit).Assembly)
    End Function
End Module

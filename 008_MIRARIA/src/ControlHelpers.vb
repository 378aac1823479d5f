' The single calls behind the library's control and form helpers.
Friend NotInheritable Class ControlEnabler
    Friend Shared Sub SetEnabled(ByVal c As Control, ByVal value As Boolean)
        c.Enabled = value
    End Sub
End Class

Friend NotInheritable Class LabelTextSetter
    Friend Shared Sub SetText(ByVal c As Control, ByVal value As String)
        c.Text = value
    End Sub
End Class

Friend NotInheritable Class ControlTextSetter
    Friend Shared Sub SetText(ByVal c As Control, ByVal value As String)
        c.Text = value
    End Sub
End Class

Friend NotInheritable Class TextWriter
    Friend Shared Sub SetText(ByVal c As Control, ByVal value As String)
        c.Text = value
    End Sub
End Class

Friend NotInheritable Class CaptionSetter
    Friend Shared Sub SetCaption(ByVal c As Control, ByVal value As String)
        c.Text = value
    End Sub
End Class

Friend NotInheritable Class FormCaptionSetter
    Friend Shared Sub SetCaption(ByVal f As Form, ByVal value As String)
        f.Text = value
    End Sub
End Class

Friend NotInheritable Class ItemTextSetter
    Friend Shared Sub SetText(ByVal c As Control, ByVal value As String)
        c.Text = value
    End Sub
End Class

Friend NotInheritable Class ComboTextSetter
    Friend Shared Sub SetText(ByVal c As ComboBox, ByVal value As String)
        c.Text = value
    End Sub
End Class

Friend NotInheritable Class TextReader
    Friend Shared Function GetText(ByVal c As Control) As String
        Return c.Text
    End Function
End Class

Friend NotInheritable Class InstanceHolder085
    Friend Shared Function GetText(ByVal c As Control) As String
        Return c.Text
    End Function
End Class

Friend NotInheritable Class FontFactory
    Friend Shared Function Create(ByVal familyName As String, ByVal emSize As Single, ByVal style As FontStyle) As Font
        Return New Font(familyName, emSize, style)
    End Function
End Class

Friend NotInheritable Class FontApplier
    Friend Shared Sub SetFont(ByVal c As Control, ByVal value As Font)
        c.Font = value
    End Sub
End Class

Friend NotInheritable Class AlignmentApplier
    Friend Shared Sub SetTextAlign(ByVal box As TextBox, ByVal value As HorizontalAlignment)
        box.TextAlign = value
    End Sub
End Class

Friend NotInheritable Class CheckStateApplier
    Friend Shared Sub Apply(ByVal box As TextBox, ByVal value As Boolean)
        box.ReadOnly = value
    End Sub
    Friend Shared Sub SetState(ByVal box As TextBox, ByVal value As Boolean)
        Apply(box, value)
    End Sub
End Class

Friend NotInheritable Class ColorApplier
    Friend Shared Sub Apply(ByVal c As Control, ByVal oleColor As Integer)
        c.ForeColor = ColorTranslator.FromOle(oleColor)
    End Sub
    Friend Shared Sub SetColor(ByVal c As Control, ByVal oleColor As Integer)
        Apply(c, oleColor)
    End Sub
End Class

Friend NotInheritable Class InstanceHolder087
    Friend Shared Sub Apply(ByVal c As Control, ByVal value As Integer)
        c.Left = value
    End Sub
End Class

Friend NotInheritable Class InstanceHolder088
    Friend Shared Sub Apply(ByVal c As Control, ByVal value As Integer)
        c.Top = value
    End Sub
End Class

Friend NotInheritable Class InstanceHolder089
    Friend Shared Sub Apply(ByVal c As Control, ByVal value As Integer)
        c.Width = value
    End Sub
End Class

Friend NotInheritable Class InstanceHolder090
    Friend Shared Sub Apply(ByVal c As Control, ByVal value As Integer)
        c.Height = value
    End Sub
End Class

Friend NotInheritable Class InstanceHolder091
    Friend Shared Sub Apply(ByVal box As CheckBox, ByVal value As Boolean)
        box.Checked = value
    End Sub
End Class

Friend NotInheritable Class InstanceHolder092
    Friend Shared Function Evaluate(ByVal box As CheckBox) As Boolean
        Return box.Checked
    End Function
End Class

Friend NotInheritable Class ItemsResolver
    Friend Shared Function GetItems(ByVal box As ComboBox) As ComboBox.ObjectCollection
        Return box.Items
    End Function
End Class

Friend NotInheritable Class ItemsClearer
    Friend Shared Sub Clear(ByVal items As ComboBox.ObjectCollection)
        items.Clear()
    End Sub
End Class

Friend NotInheritable Class ItemsAdder
    Friend Shared Sub Add(ByVal items As ComboBox.ObjectCollection, ByVal item As Object)
        items.Add(item)
    End Sub
End Class

Friend NotInheritable Class ItemGetter
    Friend Shared Function GetItem(ByVal items As ComboBox.ObjectCollection, ByVal index As Integer) As Object
        Return items(index)
    End Function
End Class

' A form's tab control, its pages and the page chosen.
Friend NotInheritable Class ResourceUrlResolver
    Friend Shared Function GetBaseUrl(ByVal tabs As TabControl) As TabControl.TabPageCollection
        Return tabs.TabPages
    End Function
    Friend Shared Function GetColumns(ByVal tabs As TabControl) As TabControl.TabPageCollection
        Return GetBaseUrl(tabs)
    End Function
End Class

Friend NotInheritable Class UrlBuilder
    Friend Shared Function Combine(ByVal pages As TabControl.TabPageCollection, ByVal key As String) As TabPage
        Return pages(key)
    End Function
    Friend Shared Function GetItem(ByVal pages As TabControl.TabPageCollection, ByVal key As String) As TabPage
        Return Combine(pages, key)
    End Function
End Class

Friend NotInheritable Class ColumnAdder
    Friend Shared Sub Add(ByVal pages As TabControl.TabPageCollection, ByVal text As String)
        pages.Add(text)
    End Sub
End Class

Friend NotInheritable Class InstanceHolder032
    Friend Shared Sub OpenUrl(ByVal tabs As TabControl, ByVal page As TabPage)
        tabs.SelectedTab = page
    End Sub
End Class

Friend NotInheritable Class InstanceHolder082
    Friend Shared Function GetSelection(ByVal tabs As TabControl) As TabPage
        Return tabs.SelectedTab
    End Function
End Class

Friend NotInheritable Class InstanceHolder083
    Friend Shared Function AsString(ByVal page As TabPage) As String
        Return page.Name
    End Function
End Class

' The cursor set back to its default.
Friend NotInheritable Class ProgressSource
    Friend Shared Function cmf() As Cursor
        Return Cursors.Default
    End Function
    Friend Shared Function GetCursor() As Cursor
        Return cmf()
    End Function
End Class

Friend NotInheritable Class ProgressShower
    Friend Shared Sub Show(ByVal value As Cursor)
        Cursor.Current = value
    End Sub
End Class

Friend NotInheritable Class FormCloser
    Friend Shared Sub CloseForm(ByVal f As Form)
        f.Close()
    End Sub
    Friend Shared Sub cvl(ByVal f As Form)
        CloseForm(f)
    End Sub
End Class

Friend NotInheritable Class FormRefresher
    Friend Shared Sub Refresh(ByVal f As Form)
        f.Refresh()
    End Sub
End Class

Friend NotInheritable Class InstanceHolder015
    Friend Shared Function IsActive(ByVal f As Form) As Boolean
        Return Form.ActiveForm Is f
    End Function
    Friend Shared Function dyz(ByVal f As Form) As Boolean
        Return IsActive(f)
    End Function
End Class

' Screen and device figures for DisplayInterop.
Friend NotInheritable Class InstanceHolder216
    Friend Shared Function GetScreen(ByVal c As Control) As Screen
        Return Screen.FromControl(c)
    End Function
End Class

Friend NotInheritable Class InstanceHolder217
    Friend Shared Function GetDeviceName(ByVal s As Screen) As String
        Return s.DeviceName
    End Function
End Class

Friend NotInheritable Class InstanceHolder240
    Friend Shared Function GetDPIObj(ByVal c As Control) As Graphics
        Return c.CreateGraphics()
    End Function
End Class

Friend NotInheritable Class InstanceHolder241
    Friend Shared Function custDPIX(ByVal g As Graphics) As Single
        Return g.DpiX
    End Function
End Class

Friend NotInheritable Class InstanceHolder242
    Friend Shared Function CreateDC(ByVal driver As String, ByVal device As String, ByVal output As String, ByVal initData As IntPtr) As IntPtr
        Return DisplayInterop.CreateDC(driver, device, output, initData)
    End Function
End Class

Friend NotInheritable Class InstanceHolder243
    Friend Shared Function GetDeviceCaps(ByVal hDC As IntPtr, ByVal index As Integer) As Integer
        Return DisplayInterop.GetDeviceCaps(hDC, index)
    End Function
End Class

Friend NotInheritable Class InstanceHolder244
    Friend Shared Function Combine(ByVal first As Long, ByVal second As Long) As Long
        Return Math.Max(first, second)
    End Function
End Class

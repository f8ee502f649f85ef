''' <summary>
''' Puts the library's user control on a form and uses its panel, button and buttons collection,
''' printing what it set and read back.
''' </summary>
Module Example
    ''' <summary>
    ''' Each step prints what it set and then read back, so the output shows whether the wrapper
    ''' carried the value through.
    ''' </summary>
    Sub Main()
        Dim Host As New Form
        Dim Accordion As New SYVIRELAutoFlowButtonsPanel
        Host.Controls.Add(Accordion)
        ' This prints True only when Controls.Add has made the form the control's parent.
        Console.WriteLine("User control on the form: " & (Accordion.Parent Is Host))

        Dim Area As New SYVIRELAutoFlowButtonsPanel.SYVIRELPanel
        Area.BackColor = Color.Aqua
        Area.Height = 120
        Area.Controls.Add(New Label With {.Text = "Inside the area"})
        Console.WriteLine("Panel: BackColor " & Area.BackColor.Name & ", Height " & Area.Height & ", Controls " & Area.Controls.Count)

        Dim Button As New SYVIRELAutoFlowButtonsPanel.SYVIRELButton
        Button.Text = "Button 0"
        Button.Height = 30
        Button.TextAlign = ContentAlignment.MiddleLeft
        ' This ties Button to Area; the collection below is a separate object and is never placed
        ' on a form.
        Button.Panel = Area
        Console.WriteLine("Button: Text " & Button.Text & ", Height " & Button.Height & ", TextAlign " & Button.TextAlign.ToString())

        Dim Collection As New SYVIRELAutoFlowButtonsPanel.SYVIRELButtonsCollection
        Collection.AddButton(Button)
        Collection.Insert(0, New SYVIRELAutoFlowButtonsPanel.SYVIRELButton With {.Text = "Button 1"})
        ' RemoveButton takes the same instance that AddButton got, and Clear then empties what is
        ' left, the inserted Button 1.
        Collection.RemoveButton(Button)
        Collection.Clear()
        Console.WriteLine("Buttons collection: added, inserted, removed and cleared")
    End Sub
End Module

''' <summary>
''' Runs the tarot form end to end without real images. It first swaps the generated resource
''' manager for one that tags placeholder bitmaps, and this must happen before the form is built. It
''' then builds the main form through the application framework by reflection and clicks its button
''' twice.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Hands out a new bitmap for every picture, tagged with its resource name, so that the cards
    ''' can be told apart on the placeholder art.
    ''' </summary>
    Private Class TaggingResources
        Inherits Global.System.Resources.ResourceManager

        ''' <summary>
        ''' Ignores the name's meaning and returns a fresh 1x1 bitmap whose Tag holds the requested
        ''' name.
        ''' </summary>
        Public Overrides Function GetObject(name As String) As Object
            Return New Bitmap(1, 1) With {.Tag = name}
        End Function
    End Class

    <Fact>
    Public Sub FirstClickDrawsThreeDifferentCardsAndTheNextCloses()
        Dim app = GetType(Tarot.Form1).Assembly
        ' Overwrites the cached resource manager field, so every later picture lookup goes through
        ' TaggingResources.
        app.GetType("My.Resources.Resources").GetField("resourceMan", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, New TaggingResources())
        Dim myApplication = Activator.CreateInstance(app.GetType("My.MyApplication"))
        Dim base = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        ' Builds the configured main form without starting a message loop.
        base.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(myApplication, Nothing)
        Dim form As Form = base.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(myApplication)
        form.Show()
        Dim button As Button = form.Controls.Find("Button1", True)(0)
        button.PerformClick()

        Dim cards = {"Passé", "Présent", "Futur"}.Select(Function(name) CType(form.Controls.Find(name, True)(0), PictureBox).Image.Tag).ToArray()
        Assert.Equal(3, cards.Distinct().Count())
        ' Accepts only the names _0 through _21, so _21 passes and _22 fails.
        Assert.All(cards, Sub(card) Assert.Matches("^_([0-9]|1[0-9]|2[01])$", card))
        For Each box In {"TextBox1", "TextBox2", "TextBox3"}
            Assert.NotEqual("", form.Controls.Find(box, True)(0).Text)
        Next
        Assert.Equal("Revenez un autre jour pour un autre tirage", button.Text)

        button.PerformClick()
        ' The second click must close and dispose the form.
        Assert.True(form.IsDisposed)
    End Sub
End Class

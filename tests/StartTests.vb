Imports System.Linq

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The assembly attribute above runs the test classes one after another, as they all share one main
''' window.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Main_window_loads_its_data_and_strings()
        Dim main As Main_window = Ui.Main()

        Assert.Equal("Lift sizing tool", main.Text)
        ' The list counts come from the XML data files that Ui.Main copies beside the program
        ' before the window starts.
        Assert.Equal(2, main.int_data.series_lst.Count)
        Assert.True(main.int_data.inv_lst.Count >= 4)
        Assert.Contains(main.ext_db.rope_lst, Function(r) r.name = "Standard")
        Assert.Equal("&File", main.FileMenu.Text)
    End Sub

End Class

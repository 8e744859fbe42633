Imports System.Reflection

Public Class PeriodicTests
    Implements IDisposable

    ''' <summary>Each test ends back on the start tab, as the program starts.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.Tabunits
        Application.DoEvents()
    End Sub

    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Rests the pointer on an element label, as a user does, and returns its balloon text.</summary>
    Private Shared Function Hover(ByVal label As Control) As String
        GetType(Control).GetMethod("OnMouseHover", Hidden).Invoke(label, {EventArgs.Empty})
        ' The balloon is a ToolTip made on the hover and hooked to the label's MouseEnter.
        Dim events As ComponentModel.EventHandlerList = CType(GetType(ComponentModel.Component).GetProperty("Events", Hidden).GetValue(label), ComponentModel.EventHandlerList)
        Dim key As Object = GetType(Control).GetField("MouseEnterEvent", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim handlers As [Delegate] = events(key)
        If handlers Is Nothing Then Return ""
        Dim tip As ToolTip = handlers.GetInvocationList().Select(Function(d) TryCast(d.Target, ToolTip)).LastOrDefault(Function(t) t IsNot Nothing)
        Return If(tip Is Nothing, "", tip.GetToolTip(label))
    End Function

    <Fact>
    Public Sub HoveringElementsShowsTheirData()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.tabperiodic
        main.tabmain.SelectedTab = main.Tabunits
        main.tabmain.SelectedTab = main.tabperiodic
        ' The table is read once, one line an element, however often the tab is entered.
        Assert.Equal(118, WindowsApplication4.arrperidc.Count)

        Dim fe As String = Hover(main.fe)
        Assert.StartsWith("Element Name : IRON" & vbCrLf & "Atomic Symbol : Fe" & vbCrLf & "Atomic Mass : 55.845", fe)
        Assert.Contains("Melting Point, °C : 1537.85", fe)
        Assert.Contains("Structure : Body-centered cubic", fe)
        Assert.Contains("Year Discovered : Known to the ancients", fe)
        Assert.Contains("Thermal Conductivity (W/(m K)) : 80.4", fe)
        Assert.StartsWith("Element Name : HELIUM", Hover(main.he))
        Assert.StartsWith("Element Name : BROMINE", Hover(main.br))
    End Sub

    ' The symbol is compared whole ("i" is not In or Ir) and without case ("In"); the labels once
    ' passed "te" for thallium and "aI" for aluminium, and calcium's label had no handler.
    <Theory>
    <InlineData("tI", "THALLIUM")>
    <InlineData("aI", "ALUMINIUM")>
    <InlineData("ca", "CALCIUM")>
    <InlineData("l", "IODINE")>
    <InlineData("In_Renamed", "INDIUM")>
    <InlineData("lbuuo", "OGANESSON")>
    Public Sub EachLabelFindsItsOwnElement(ByVal label As String, ByVal name As String)
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.tabperiodic
        Dim text As String = Hover(main.tabperiodic.Controls(label))
        Assert.StartsWith("Element Name : " & name & vbCrLf, text)
    End Sub

    <Fact>
    Public Sub ElementWithoutDataSaysSo()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.tabperiodic
        Dim rows As ArrayList = WindowsApplication4.arrperidc
        Dim i As Integer = rows.Cast(Of String)().ToList().FindIndex(Function(r) r.Split("|"c)(2) = "Ca")
        Dim row As Object = rows(i)
        rows.RemoveAt(i)
        Try
            main.toolerror.Text = ""
            Hover(main.ca)
            Assert.Equal("Sorry, No Data Found", main.toolerror.Text)
        Finally
            rows.Insert(i, row)
        End Try
    End Sub
End Class

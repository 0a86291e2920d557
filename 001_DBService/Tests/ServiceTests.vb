''' <summary>
''' These read the database that start.sh loads: its table holds the sample cities of DBService.sql.
''' The connection string is the service's own, from src/Web.config.
''' </summary>
Public Class ServiceTests

    Private Shared ReadOnly SampleCities As String() = {"London", "Paris", "Berlin", "Madrid", "Rome"}

    <Fact>
    Public Sub GetCitiesAnswersTheCitiesInTheTable()
        Assert.Equal(SampleCities, New DBService.Service1().GetCities())
    End Sub

    <Fact>
    Public Sub HelloWorldAnswersHelloWorld()
        Assert.Equal("Hello World", New DBService.Service1().HelloWorld())
    End Sub

    <Fact>
    Public Sub GetCityListStopsAtTheUpperBound()
        Dim cityList(1) As String
        Call New Project2.BusLogicClass().GetCityList(cityList)
        Assert.Equal({"London", "Paris"}, cityList)
    End Sub

End Class

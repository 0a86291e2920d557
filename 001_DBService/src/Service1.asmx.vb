Imports Project2
Imports System.Web.Services

<WebService(Namespace:="http://tempuri.org/DBService/Service1")> _
Public Class Service1
    Inherits System.Web.Services.WebService

#Region " Web Services Designer Generated Code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Web Services Designer.
        InitializeComponent()

        'Add your own initialization code after the InitializeComponent() call
    End Sub

    'Required by the Web Services Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Services Designer
    'It can be modified using the Web Services Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        'CODEGEN: This method is required by the Web Services Designer
        'Do not modify it using the code editor.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    <WebMethod()> Public Function HelloWorld() As String
        Return "Hello World"
    End Function

    <WebMethod()> Public Function GetCities() As String()
        ' Upper bound 20 gives 21 slots, so at most 21 cities are returned.
        Dim cityList(20) As String
        Dim BusObj As New BusLogicClass

        BusObj.GetCityList(cityList)
        Dim i As Integer
        For i = 0 To 20
            ' Stops at the first Nothing; any entries after it are dropped.
            If cityList(i) Is Nothing Then
                Exit For
            End If
        Next i
        ' i counts the leading non-Nothing entries, or is 21 if none is Nothing. With 5 cities, i
        ' = 5 and indexes 0 to 4 remain; i = 0 gives an empty array.
        ReDim Preserve cityList(i - 1)
        Return cityList
    End Function

End Class

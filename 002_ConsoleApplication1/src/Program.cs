/*
 * Calls the SOAP service proxy once for city names and prints each one to the console, in array
 * order.
 */
namespace ConsoleApplication1 {
    internal sealed class Module1 {
        [global::System.STAThreadAttribute()]
        public static void Main() {
            var service = new ConsoleApplication1.localhost.Service1();
            string[] cities = service.GetCities();
            int last = cities.Length - 1;
            // An empty array gives last = -1, so nothing prints.
            for (int index = 0; index <= last; index++) global::System.Console.WriteLine(cities[index].ToString());
        }
    }
}

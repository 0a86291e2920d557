namespace ConsoleApplication1 {
    internal sealed class Module1 {
        [global::System.STAThreadAttribute()]
        public static void Main() {
            string[] cities;
            int index;
            var service = new ConsoleApplication1.localhost.Service1();
            cities = service.GetCities();
            int first = 0;
            // An empty list gives last as -1, so the loop body never runs.
            int last = checked(cities.Length - 1);
            // A null entry in the array throws when ToString is called on it.
            for (index = first; index <= last; index = checked(index + 1)) global::System.Console.WriteLine(cities[index].ToString());
        }
    }
}

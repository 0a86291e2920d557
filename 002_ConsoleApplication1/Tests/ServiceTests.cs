/*
 * Checks that Module1.Main prints the sample cities one per line, and that the Service1 proxy
 * gives the same results through its direct calls and its Begin/End pairs.
 */
using System;
using System.IO;
using ConsoleApplication1.localhost;
using Xunit;

namespace ConsoleApplication1.Tests {
    // These run against the started service (001_DBService/start.sh) with the sample cities of
    // 001_DBService/DBService.sql in its table.
    public class ServiceTests {
        /// <summary>
        /// Order matters because both tests compare in this order.
        /// </summary>
        static readonly string[] SampleCities = { "London", "Paris", "Berlin", "Madrid", "Rome" };

        [Fact]
        public void MainPrintsEachCityOnItsOwnLine() {
            var output = new StringWriter();
            // Redirecting output before Main makes its writes land in the buffer.
            Console.SetOut(output);
            Module1.Main();
            // Expects a trailing newline after the last city, as each city ends its own line.
            Assert.Equal(string.Join(Environment.NewLine, SampleCities) + Environment.NewLine, output.ToString());
        }

        [Fact]
        public void HelloWorldAnswersWithAndWithoutBeginEnd() {
            var service = new Service1();
            Assert.Equal("Hello World", service.HelloWorld());
            // Begin takes no callback or state here, and End then returns that call's result.
            Assert.Equal("Hello World", service.EndHelloWorld(service.BeginHelloWorld(null, null)));
        }

        [Fact]
        public void BeginGetCitiesAnswersTheCities() {
            var service = new Service1();
            Assert.Equal(SampleCities, service.EndGetCities(service.BeginGetCities(null, null)));
        }
    }
}

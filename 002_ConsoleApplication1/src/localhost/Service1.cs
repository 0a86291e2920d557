/*
 * Client proxy for a SOAP web service with two operations, HelloWorld and GetCities, each offered
 * as a blocking call and as a Begin/End asynchronous pair. Every call goes through the base
 * SoapHttpClientProtocol, which serializes the request, posts it to Url and returns the response
 * values as an object array. Element 0 of that array holds the operation's return value, which
 * each method casts to the type it expects.
 */
namespace ConsoleApplication1.localhost {
    /// <remarks/>
    [global::System.Diagnostics.DebuggerStepThroughAttribute()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.Web.Services.WebServiceBindingAttribute(Name="Service1Soap", Namespace="http://tempuri.org/DBService/Service1")]
    public class Service1 : System.Web.Services.Protocols.SoapHttpClientProtocol {

        /// <remarks/>
        public Service1() {
            // This is the default endpoint; callers can set Url before a call to reach another
            // server.
            this.Url = "http://localhost/DBService/Service1.asmx";
        }

        /// <remarks/>
        [global::System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/HelloWorld", RequestNamespace="http://tempuri.org/DBService/Service1", ResponseNamespace="http://tempuri.org/DBService/Service1", Use=global::System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=global::System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string HelloWorld() {
            // The name must match a method that carries the SOAP attribute, and an empty array
            // sends no parameters; the call blocks until the reply arrives.
            object[] results = this.Invoke("HelloWorld", new object[0]);
            return (string)results[0];
        }

        /// <remarks/>
        public global::System.IAsyncResult BeginHelloWorld(global::System.AsyncCallback callback, object asyncState) {
            // This returns at once; after the callback fires, EndHelloWorld must be called with
            // the same IAsyncResult to get the value.
            return this.BeginInvoke("HelloWorld", new object[0], callback, asyncState);
        }

        /// <remarks/>
        public string EndHelloWorld(global::System.IAsyncResult asyncResult) {
            // A fault from the call surfaces here, not in BeginHelloWorld.
            object[] results = this.EndInvoke(asyncResult);
            return (string)results[0];
        }

        /// <remarks/>
        [global::System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBService/Service1/GetCities", RequestNamespace="http://tempuri.org/DBService/Service1", ResponseNamespace="http://tempuri.org/DBService/Service1", Use=global::System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=global::System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string[] GetCities() {
            object[] results = this.Invoke("GetCities", new object[0]);
            return (string[])results[0];
        }

        /// <remarks/>
        public global::System.IAsyncResult BeginGetCities(global::System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("GetCities", new object[0], callback, asyncState);
        }

        /// <remarks/>
        public string[] EndGetCities(global::System.IAsyncResult asyncResult) {
            // This pairs with BeginGetCities; results[0] holds the deserialized string array.
            object[] results = this.EndInvoke(asyncResult);
            return (string[])results[0];
        }
    }
}

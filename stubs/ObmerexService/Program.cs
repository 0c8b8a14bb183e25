// Stand-in for the customer web service behind IServiceKunden: SOAP 1.1 over HTTP on 127.0.0.1.
// The operation is found by its SOAPAction on the contract itself; arguments and results are read
// and written with DataContractSerializer as the contract describes them. An operation that gets an
// argument of its result's type keeps the first such argument, by type, and answers with it; any
// other answers with the last value kept of its result's type, else an empty value of that type.
// Usage: ObmerexService PORT
using Obmerex.ServiceKunden;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Text;
using System.Xml;
using System.Xml.Linq;

class Program
{
    const string Contract = "http://www.obmerex.de/serviceKunden";
    static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
    static readonly Dictionary<Type, object> kept = new Dictionary<Type, object>();

    static void Main(string[] args)
    {
        var operations = typeof(IServiceKunden).GetMethods().ToDictionary(m => m.GetCustomAttribute<OperationContractAttribute>().Action);
        var listener = new HttpListener();
        listener.Prefixes.Add("http://127.0.0.1:" + args[0] + "/");
        listener.Start();
        Console.WriteLine("ObmerexService listening on 127.0.0.1:" + args[0]);
        while (true)
        {
            var ctx = listener.GetContext();
            string action = (ctx.Request.Headers["SOAPAction"] ?? "").Trim('"');
            MethodInfo operation;
            string answer;
            if (operations.TryGetValue(action, out operation))
            {
                var request = XDocument.Load(ctx.Request.InputStream).Root.Element(Soap + "Body").Elements().First();
                answer = Answer(operation, request);
            }
            else
            {
                ctx.Response.StatusCode = 500;
                answer = "<s:Fault><faultcode>s:Client</faultcode><faultstring>Unknown SOAPAction " + System.Security.SecurityElement.Escape(action) + "</faultstring></s:Fault>";
                Console.WriteLine("unknown SOAPAction " + action);
            }
            var bytes = Encoding.UTF8.GetBytes("<s:Envelope xmlns:s=\"" + Soap.NamespaceName + "\"><s:Body>" + answer + "</s:Body></s:Envelope>");
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
            ctx.Response.Close();
        }
    }

    static string Answer(MethodInfo operation, XElement request)
    {
        var arguments = new List<object>();
        object result = null;
        bool keep = false;
        foreach (var parameter in operation.GetParameters())
        {
            var element = request.Element(XName.Get(parameter.Name, Contract));
            object argument = element == null ? null
                : new DataContractSerializer(parameter.ParameterType, parameter.Name, Contract).ReadObject(element.CreateReader());
            arguments.Add(parameter.Name + "=" + (element == null ? "(missing)" : element.Value));
            if (!keep && parameter.ParameterType == operation.ReturnType)
            {
                keep = true;
                kept[operation.ReturnType] = result = argument;
            }
        }
        if (!keep && !kept.TryGetValue(operation.ReturnType, out result))
            result = Empty(operation.ReturnType);
        Console.WriteLine(operation.Name + "(" + string.Join(", ", arguments) + ")");
        var text = new StringBuilder();
        using (var writer = XmlWriter.Create(text, new XmlWriterSettings { OmitXmlDeclaration = true }))
        {
            writer.WriteStartElement(operation.Name + "Response", Contract);
            new DataContractSerializer(operation.ReturnType, operation.Name + "Result", Contract).WriteObject(writer, result);
            writer.WriteEndElement();
        }
        return text.ToString();
    }

    static object Empty(Type type)
    {
        if (type.IsArray) return Array.CreateInstance(type.GetElementType(), 0);
        if (type == typeof(string)) return "";
        return Activator.CreateInstance(type);
    }
}

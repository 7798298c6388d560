// Part of the stand-in servers (see Program.cs): SOAP 1.1, document/literal, wrapped, read and
// written the way the generated proxies in 008_Velriren/src/GLServer and GamesServer send and
// expect it. Parameters are child elements of the operation's element; arrays hold one element per
// item (xsi:nil for Nothing); base64 for bytes; DataSet results as schema plus diffgram; ByRef
// parameters as further elements after the result; a refusal is a soap:Fault whose faultstring
// the client shows.
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml;
using System.Xml.Schema;

namespace Servers
{
    static class Soap
    {
        const string EnvelopeNamespace = "http://schemas.xmlsoap.org/soap/envelope/";

        public class Response
        {
            public readonly int Status;
            public readonly string ContentType;
            public readonly byte[] Body;

            public Response(int status, string contentType, byte[] body)
            {
                Status = status;
                ContentType = contentType;
                Body = body;
            }
        }

        /// <summary>A refusal, answered as a SOAP fault carrying the message.</summary>
        public class Fault : Exception
        {
            public Fault(string message) : base(message) { }
        }

        /// <summary>One call: the operation's name and its parameters, read by element name.</summary>
        public class Request
        {
            readonly XmlElement operation;

            public Request(XmlElement operation)
            {
                this.operation = operation;
            }

            public string Operation { get { return operation.LocalName; } }

            XmlElement Element(string name)
            {
                return operation.ChildNodes.OfType<XmlElement>().FirstOrDefault(e => e.LocalName == name);
            }

            static bool IsNil(XmlElement e)
            {
                return e.GetAttribute("nil", XmlSchema.InstanceNamespace) == "true";
            }

            public string Text(string name)
            {
                XmlElement e = Element(name);
                return e == null || IsNil(e) ? null : e.InnerText;
            }

            public long Number(string name)
            {
                return XmlConvert.ToInt64(Text(name));
            }

            public DateTime Date(string name)
            {
                return XmlConvert.ToDateTime(Text(name), XmlDateTimeSerializationMode.Local);
            }

            public byte[] Bytes(string name)
            {
                return Convert.FromBase64String(Text(name) ?? "");
            }

            public string[] Items(string name)
            {
                XmlElement e = Element(name);
                return e == null ? new string[0] : e.ChildNodes.OfType<XmlElement>().Select(i => IsNil(i) ? null : i.InnerText).ToArray();
            }

            /// <summary>The answer: the operation's result, then ByRef parameters as name, value pairs.</summary>
            public object[] Result(object value, params object[] byRefNamesAndValues)
            {
                return new object[] { Operation + "Result", value }.Concat(byRefNamesAndValues).ToArray();
            }
        }

        public static Response Handle(byte[] body, Func<Request, object[]> invoke)
        {
            var document = new XmlDocument();
            document.Load(new MemoryStream(body));
            XmlElement operation = document.GetElementsByTagName("Body", EnvelopeNamespace)[0].ChildNodes.OfType<XmlElement>().First();
            try
            {
                object[] answer = invoke(new Request(operation));
                return new Response(200, "text/xml; charset=utf-8", Envelope(w =>
                {
                    w.WriteStartElement(operation.LocalName + "Response", operation.NamespaceURI);
                    for (int i = 0; i < answer.Length; i += 2)
                        WriteValue(w, (string)answer[i], operation.NamespaceURI, answer[i + 1]);
                    w.WriteEndElement();
                }));
            }
            catch (Fault fault)
            {
                return new Response(500, "text/xml; charset=utf-8", Envelope(w =>
                {
                    w.WriteStartElement("soap", "Fault", EnvelopeNamespace);
                    w.WriteElementString("faultcode", "soap:Server");
                    w.WriteElementString("faultstring", fault.Message);
                    w.WriteElementString("detail", ""); // without it, a fault reads as a header fault
                    w.WriteEndElement();
                }));
            }
        }

        static void WriteValue(XmlWriter w, string name, string ns, object value)
        {
            if (value == null) return;
            w.WriteStartElement(name, ns);
            var data = value as DataSet;
            if (data != null)
            {
                data.AcceptChanges();
                data.WriteXmlSchema(w);
                data.WriteXml(w, XmlWriteMode.DiffGram);
            }
            else if (value is byte[])
                w.WriteString(Convert.ToBase64String((byte[])value));
            else if (value is bool)
                w.WriteString(XmlConvert.ToString((bool)value));
            else
                w.WriteString(Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture));
            w.WriteEndElement();
        }

        static byte[] Envelope(Action<XmlWriter> writeBody)
        {
            var stream = new MemoryStream();
            using (XmlWriter w = XmlWriter.Create(stream, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
            {
                w.WriteStartDocument();
                w.WriteStartElement("soap", "Envelope", EnvelopeNamespace);
                w.WriteAttributeString("xmlns", "xsi", null, XmlSchema.InstanceNamespace);
                w.WriteAttributeString("xmlns", "xsd", null, XmlSchema.Namespace);
                w.WriteStartElement("soap", "Body", EnvelopeNamespace);
                writeBody(w);
                w.WriteEndElement();
                w.WriteEndElement();
            }
            return stream.ToArray();
        }
    }
}

// Stands in for the courier's waybill web service (the SOAP server behind
// Waybills.com.coordinadora.sandbox.JRpcServerSoapManagerService, RPC/encoded SOAP 1.1), which
// can't be had here. It answers Guias_generarGuia, Guias_reimprimirGuia and Guias_anularGuia on
// 127.0.0.1, keeps the waybills it creates in memory and draws each one as a small PDF.
// Usage: mono WaybillService.exe [port]   (default port 8089)
namespace WaybillService
{
    using System;
    using System.Collections.Generic;
    using System.Globalization;
    using System.IO;
    using System.Linq;
    using System.Net;
    using System.Text;
    using System.Xml;
    using System.Xml.Linq;

    public static class Program
    {
        static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        static readonly XNamespace Enc = "http://schemas.xmlsoap.org/soap/encoding/";
        static readonly XNamespace Xsi = "http://www.w3.org/2001/XMLSchema-instance";
        static readonly XNamespace Xsd = "http://www.w3.org/2001/XMLSchema";
        static readonly XNamespace Tns = "http://sandbox.coordinadora.com/agw/ws/guias/1.1/server.php";

        class Waybill
        {
            public int Id;
            public string Code, Lines;
            public XElement Request;
        }

        static readonly Dictionary<string, Waybill> waybills = new Dictionary<string, Waybill>();
        // Ids (and the codes made from them) start from the clock, so they stay unique across restarts.
        static int lastId = (int)((DateTime.UtcNow - new DateTime(2020, 1, 1)).Ticks / TimeSpan.TicksPerSecond);

        public static void Main(string[] args)
        {
            int port = args.Length > 0 ? int.Parse(args[0]) : 8089;
            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            Console.WriteLine("WaybillService listening on http://127.0.0.1:" + port + "/agw/ws/guias/1.1/server.php");
            while (true)
            {
                // Requests are served one at a time on this loop: a slow or stalled client holds
                // up every later call, unlike a web server that serves callers side by side.
                var context = listener.GetContext();
                string reply;
                try
                {
                    XDocument request;
                    using (var reader = new StreamReader(context.Request.InputStream, Encoding.UTF8))
                        request = XDocument.Load(reader);
                    var call = request.Root.Element(Soap + "Body").Elements().First();
                    reply = Envelope(Answer(call.Name.LocalName, Deref(call.Element("p"))));
                    context.Response.StatusCode = 200;
                }
                catch (Exception ex)
                {
                    reply = Envelope(new XElement(Soap + "Fault",
                        new XElement("faultcode", "SOAP-ENV:Server"), new XElement("faultstring", ex.Message), new XElement("detail")));
                    context.Response.StatusCode = 500;
                }
                Console.WriteLine(context.Request.Headers["SOAPAction"] + " -> " + context.Response.StatusCode);
                var bytes = Encoding.UTF8.GetBytes(reply);
                context.Response.ContentType = "text/xml; charset=utf-8";
                context.Response.ContentLength64 = bytes.Length;
                context.Response.OutputStream.Write(bytes, 0, bytes.Length);
                context.Response.Close();
            }
        }

        static XElement Answer(string operation, XElement p)
        {
            switch (operation)
            {
                case "Guias_generarGuia":
                    // No field of the request is checked before a waybill is issued. A missing
                    // sender, recipient or piece field only comes out as empty text in the PDF,
                    // since Text gives null for it. The courier's service validates the request
                    // first.
                    var w = new Waybill { Id = ++lastId, Request = p };
                    w.Code = w.Id.ToString();
                    w.Lines = string.Join(" / ", Items(Deref(p.Element("detalle"))).Select(d =>
                        Text(d, "unidades") + " u. " + Text(d, "alto") + "x" + Text(d, "ancho") + "x" + Text(d, "largo") + " cm " + Text(d, "peso") + " kg"));
                    waybills.Add(w.Code, w);
                    return Response(operation, "Agw_typeGenerarGuiaOut",
                        Field("id_remision", "int", w.Id.ToString(CultureInfo.InvariantCulture)),
                        Field("codigo_remision", "string", w.Code),
                        Field("pdf_guia", "string", Pdf(w, "GUIA DE TRANSPORTE")),
                        Field("pdf_rotulo", "string", Pdf(w, "ROTULO")));
                case "Guias_reimprimirGuia":
                    var known = Find(p);
                    return Response(operation, "Agw_typeReimprimirGuiaOut",
                        Field("codigo_remision", "string", known.Code),
                        Field("pdf", "string", Pdf(known, "GUIA DE TRANSPORTE")));
                case "Guias_anularGuia":
                    waybills.Remove(Find(p).Code);
                    return new XElement(Tns + (operation + "Response"), Field("return", "boolean", "true"));
                default:
                    throw new InvalidOperationException("Operacion no soportada: " + operation);
            }
        }

        static Waybill Find(XElement p)
        {
            Waybill w;
            string code = Text(p, "codigo_remision");
            if (code == null || !waybills.TryGetValue(code, out w))
                throw new KeyNotFoundException("La guia " + code + " no existe o esta anulada");
            return w;
        }

        // SOAP encoding may send a value in place or as href="#id" to an element elsewhere in the Body.
        static XElement Deref(XElement e)
        {
            var href = e == null ? null : (string)e.Attribute("href");
            if (href == null) return e;
            return e.Document.Root.Element(Soap + "Body").Descendants().First(x => (string)x.Attribute("id") == href.Substring(1));
        }

        static IEnumerable<XElement> Items(XElement array)
        {
            return array == null ? Enumerable.Empty<XElement>() : array.Elements().Select(Deref);
        }

        static string Text(XElement parent, string name)
        {
            var e = Deref(parent.Elements().FirstOrDefault(x => x.Name.LocalName == name));
            return e == null || (string)e.Attribute(Xsi + "nil") == "true" ? null : e.Value;
        }

        static XElement Field(string name, string type, string value)
        {
            return new XElement(name, new XAttribute(Xsi + "type", "xsd:" + type), value);
        }

        static XElement Response(string operation, string type, params XElement[] fields)
        {
            return new XElement(Tns + (operation + "Response"),
                new XElement("return", new XAttribute(Xsi + "type", "tns:" + type), fields));
        }

        static string Envelope(XElement content)
        {
            var doc = new XElement(Soap + "Envelope",
                new XAttribute(XNamespace.Xmlns + "SOAP-ENV", Soap), new XAttribute(XNamespace.Xmlns + "SOAP-ENC", Enc),
                new XAttribute(XNamespace.Xmlns + "xsi", Xsi), new XAttribute(XNamespace.Xmlns + "xsd", Xsd),
                new XAttribute(XNamespace.Xmlns + "tns", Tns),
                new XElement(Soap + "Body", new XAttribute(Soap + "encodingStyle", Enc.NamespaceName), content));
            return "<?xml version=\"1.0\" encoding=\"utf-8\"?>" + doc.ToString(SaveOptions.DisableFormatting);
        }

        // A one-page PDF (Helvetica text) naming the waybill, its sender, recipient and pieces, as Base64.
        static string Pdf(Waybill w, string title)
        {
            var p = w.Request;
            var lines = new[] {
                title + " " + w.Code,
                "Remitente: " + Text(p, "nombre_remitente") + ", " + Text(p, "direccion_remitente") + ", " + Text(p, "ciudad_remitente"),
                "Destinatario: " + Text(p, "nombre_destinatario") + " (" + Text(p, "nit_destinatario") + ")",
                "Direccion: " + Text(p, "direccion_destinatario") + ", " + Text(p, "ciudad_destinatario") + ", tel. " + Text(p, "telefono_destinatario"),
                "Contenido: " + Text(p, "contenido") + "   Valor declarado: " + Text(p, "valor_declarado"),
                "Piezas: " + w.Lines,
                "Observaciones: " + Text(p, "observaciones") };
            var stream = new StringBuilder("BT /F1 11 Tf 40 800 Td 16 TL");
            foreach (var line in lines)
                stream.Append(" (" + line.Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)") + ") '");
            stream.Append(" ET");
            var objects = new[] {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
                "<< /Length " + Encoding.GetEncoding(1252).GetByteCount(stream.ToString()) + " >>\nstream\n" + stream + "\nendstream",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>" };
            var pdf = new StringBuilder("%PDF-1.4\n");
            var offsets = new List<int>();
            for (int i = 0; i < objects.Length; i++)
            {
                offsets.Add(Encoding.GetEncoding(1252).GetByteCount(pdf.ToString()));
                pdf.Append(i + 1).Append(" 0 obj\n").Append(objects[i]).Append("\nendobj\n");
            }
            int xref = Encoding.GetEncoding(1252).GetByteCount(pdf.ToString());
            pdf.Append("xref\n0 " + (objects.Length + 1) + "\n0000000000 65535 f \n");
            foreach (var offset in offsets) pdf.Append(offset.ToString("D10") + " 00000 n \n");
            pdf.Append("trailer\n<< /Size " + (objects.Length + 1) + " /Root 1 0 R >>\nstartxref\n" + xref + "\n%%EOF\n");
            return Convert.ToBase64String(Encoding.GetEncoding(1252).GetBytes(pdf.ToString()));
        }
    }
}

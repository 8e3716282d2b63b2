// Stand-in for the register web service: a SOAP 1.1 server (document/literal, wrapped) on this
// machine that answers the nine operations of UseWebService.PELBEDOR.PELBEDOR by handing them to
// one PELBEDOR_Net, and so to the driver stand-in. Start: mono PELBEDOR.WebService.exe [URL]; with
// no URL it listens at the client setting's default. It runs until stopped.
using System;
using System.IO;
using System.Net;
using System.Security;
using System.Text;
using System.Xml;
using System.Xml.Serialization;
using JalbeNia.Business;

namespace PELBEDOR.WebService
{
	public static class Program
	{
		private const string NS = "http://SOLRILIA.it/WebServices/";

		public static void Main(string[] args)
		{
			string url = args.Length > 0 ? args[0] : new UseWebService.PELBEDOR.PELBEDOR().Url;
			HttpListener listener = Listen(url);
			Console.WriteLine("The register web service stand-in listens at " + url);
			Serve(listener);
		}

		/// <summary>Starts listening at the scheme, host and port of url, which must be this machine.</summary>
		public static HttpListener Listen(string url)
		{
			Uri uri = new Uri(url);
			if (!uri.IsLoopback) throw new ArgumentException("The stand-in binds only to this machine: " + url);
			HttpListener listener = new HttpListener();
			listener.Prefixes.Add(uri.GetLeftPart(UriPartial.Authority) + "/");
			listener.Start();
			return listener;
		}

		/// <summary>Answers one request after another until the listener stops.</summary>
		public static void Serve(HttpListener listener)
		{
			PELBEDOR_Net register = new PELBEDOR_Net();
			register.Printing += Console.WriteLine;
			register.Errors += Console.WriteLine;
			while (listener.IsListening)
			{
				HttpListenerContext context = listener.GetContext();
				string body;
				try
				{
					string op = (context.Request.Headers["SOAPAction"] ?? "").Trim('"').Replace(NS, "");
					XmlDocument request = new XmlDocument();
					request.Load(context.Request.InputStream);
					XmlElement element = (XmlElement)request.GetElementsByTagName(op, NS)[0];
					body = string.Format("<{0}Response xmlns=\"{1}\">{2}</{0}Response>", op, NS, Answer(register, op, element));
				}
				catch (Exception ex)
				{
					context.Response.StatusCode = 500;
					Exception cause = ex.InnerException ?? ex;
					body = "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" + SecurityElement.Escape(cause.Message) + "</faultstring></soap:Fault>";
				}
				byte[] bytes = Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body>"
					+ body + "</soap:Body></soap:Envelope>");
				context.Response.ContentType = "text/xml; charset=utf-8";
				context.Response.OutputStream.Write(bytes, 0, bytes.Length);
				context.Response.Close();
			}
		}

		private static XmlSerializer Serializer(Type type, string name)
		{
			return new XmlSerializer(type, null, Type.EmptyTypes, new XmlRootAttribute(name) { Namespace = NS }, NS);
		}

		private static object Read(XmlElement request, string name, Type type)
		{
			return Serializer(type, name).Deserialize(new XmlNodeReader(request[name, NS]));
		}

		private static string Write(string name, Type type, object value)
		{
			StringWriter text = new StringWriter();
			using (XmlWriter writer = XmlWriter.Create(text, new XmlWriterSettings { OmitXmlDeclaration = true }))
				Serializer(type, name).Serialize(writer, value);
			return text.ToString();
		}

		private static string Answer(PELBEDOR_Net register, string op, XmlElement request)
		{
			switch (op)
			{
				case "Print_Bill":
					return Write("Print_BillResult", typeof(string), register.Print_Bill((PELBEDOR_Net.Bill)Read(request, "Bill_ToPrint", typeof(PELBEDOR_Net.Bill))));
				case "get_ECR_SetUpSuggested":
					return Write("get_ECR_SetUpSuggestedResult", typeof(string), register.get_ECR_SetUpSuggested());
				case "get_ECR_Firmware":
					return Write("get_ECR_FirmwareResult", typeof(string), register.get_ECR_Firmware());
				case "get_Picture":
					// A blank placeholder: no picture can be made on this machine.
					return "<get_PictureResult />";
				case "Open_Drawer":
					register.Open_Drawer((PELBEDOR_Net.Drawers)Read(request, "Drawer", typeof(PELBEDOR_Net.Drawers)));
					return "";
				case "ECR_Reset":
					register.ECR_Reset();
					return "";
				case "ShowMessage":
					register.ShowMessage((PELBEDOR_Net.WhichDisplay)Read(request, "Where", typeof(PELBEDOR_Net.WhichDisplay)), (string)Read(request, "MessageToShow", typeof(string)));
					return "";
				case "get_ECRSetup":
					return Write("get_ECRSetupResult", typeof(PELBEDOR_Net.ECRSetUp), register.get_ECRSetup());
				case "set_ECR_Setup":
					register.set_ECR_Setup((PELBEDOR_Net.ECRSetUp)Read(request, "ECRInfo", typeof(PELBEDOR_Net.ECRSetUp)));
					return "";
			}
			throw new NotSupportedException("No operation answers the SOAPAction " + op);
		}
	}
}

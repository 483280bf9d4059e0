// Stand-in for ReceiveBridge's SOAP services: the SOAP 1.1 envelope, the call and the operation registry.
using System.Globalization;
using System.Reflection;
using System.Xml.Linq;

namespace SoapStandIn;

/// <summary>An error answered as a SOAP fault (HTTP 500, faultcode soap:Server).</summary>
public class SoapFault(string message) : Exception(message);

/// <summary>Marks a static method <c>object? M(SoapCall call)</c> as the handler of one operation.
/// Handlers live in Operations/, one file per area, and are found by this attribute.</summary>
[AttributeUsage(AttributeTargets.Method, AllowMultiple = true)]
public class SoapOperationAttribute(string name) : Attribute
{
    public string Name { get; } = name;
    /// <summary>True for an operation answered without a login.</summary>
    public bool Anonymous { get; init; }
}

public record Handler(Func<SoapCall, object?> Invoke, bool Anonymous);

public static class Operations
{
    public static Dictionary<string, Handler> Discover()
    {
        var map = new Dictionary<string, Handler>();
        foreach (var method in typeof(Operations).Assembly.GetTypes().SelectMany(t => t.GetMethods(BindingFlags.Public | BindingFlags.Static)))
            foreach (var a in method.GetCustomAttributes<SoapOperationAttribute>())
                map.Add(a.Name, new Handler(c => method.Invoke(null, [c]), a.Anonymous));
        return map;
    }
}

/// <summary>One request: its operation element, its AuthHeader and the store.</summary>
public class SoapCall
{
    public SoapCall(XDocument envelope, Store store, string baseUrl)
    {
        var body = envelope.Root?.Element(Soap.Env + "Body") ?? throw new SoapFault("No SOAP Body in the request.");
        Request = body.Elements().FirstOrDefault() ?? throw new SoapFault("Empty SOAP Body.");
        Header = envelope.Root!.Element(Soap.Env + "Header");
        Store = store;
        BaseUrl = baseUrl;
    }

    public XElement Request { get; }
    public XElement? Header { get; }
    public Store Store { get; }
    public string BaseUrl { get; }
    public string Operation => Request.Name.LocalName;
    public User? User { get; private set; }

    /// <summary>Checks the AuthHeader's user name and password against the store's users.</summary>
    public void RequireLogin()
    {
        var auth = Header?.Element(Soap.Api + "AuthHeader");
        var name = auth?.Element(Soap.Api + "UserName")?.Value;
        var password = auth?.Element(Soap.Api + "Password")?.Value;
        User = Store.Users.FirstOrDefault(u => string.Equals(u.UserName, name, StringComparison.OrdinalIgnoreCase) && u.Password == password)
            ?? throw new SoapFault("Invalid username or password.");
    }

    public XElement? Arg(string name) => Request.Element(Soap.Api + name);
    public string? Str(string name) => Arg(name)?.Value;
    public int Int(string name) => int.Parse(Arg(name)?.Value ?? "0", CultureInfo.InvariantCulture);
    public int[] Ints(string name) => Arg(name)?.Elements().Select(e => int.Parse(e.Value, CultureInfo.InvariantCulture)).ToArray() ?? [];
    public string[] Strings(string name) => Arg(name)?.Elements().Select(e => e.Value).ToArray() ?? [];
}

public static class Soap
{
    public static readonly XNamespace Env = "http://schemas.xmlsoap.org/soap/envelope/";
    public static readonly XNamespace Api = "http://api.evnolia.com/";
    static readonly XNamespace Xsi = "http://www.w3.org/2001/XMLSchema-instance";

    /// <summary>An element of the api namespace; null values are left out, dates are xs:dateTime, enums and others their text.</summary>
    public static XElement? E(string name, object? value) => value switch
    {
        null => null,
        XElement or IEnumerable<XElement> or XElement?[] => new XElement(Api + name, value),
        DateTime d => new XElement(Api + name, d.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)),
        bool b => new XElement(Api + name, b ? "true" : "false"),
        IFormattable f => new XElement(Api + name, f.ToString(null, CultureInfo.InvariantCulture)),
        _ => new XElement(Api + name, value.ToString()),
    };

    /// <summary>A typed array: one element per item, named after the item type.</summary>
    public static XElement Array(string name, string itemName, IEnumerable<object?> items) =>
        new(Api + name, items.Select(i => i is null ? new XElement(Api + itemName, new XAttribute(Xsi + "nil", "true")) : E(itemName, i)));

    /// <summary>A SerializableDictionaryOf… value: parallel Keys and Values arrays.</summary>
    public static XElement Dictionary<TKey, TValue>(string name, string keyItem, string valueItem, IEnumerable<KeyValuePair<TKey, TValue>> pairs) =>
        new(Api + name, Array("Keys", keyItem, pairs.Select(p => (object?)p.Key)), Array("Values", valueItem, pairs.Select(p => (object?)p.Value)));

    public static XDocument Response(string op, object? result) =>
        new(new XElement(Env + "Envelope", new XAttribute(XNamespace.Xmlns + "soap", Env), new XAttribute(XNamespace.Xmlns + "xsi", Xsi),
            new XElement(Env + "Body", new XElement(Api + (op + "Response"), E(op + "Result", result)))));

    public static XDocument Fault(string message) =>
        new(new XElement(Env + "Envelope", new XAttribute(XNamespace.Xmlns + "soap", Env),
            new XElement(Env + "Body", new XElement(Env + "Fault",
                new XElement("faultcode", "soap:Server"), new XElement("faultstring", message)))));

    public static async Task Write(HttpContext ctx, int status, XDocument doc)
    {
        ctx.Response.StatusCode = status;
        ctx.Response.ContentType = "text/xml; charset=utf-8";
        await ctx.Response.WriteAsync(doc.ToString(SaveOptions.DisableFormatting));
    }
}

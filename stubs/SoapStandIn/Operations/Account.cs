// Stand-in for ReceiveBridge's SOAP services: login, locations, stations, vendors, warehouses and features.
using static SoapStandIn.Soap;

namespace SoapStandIn;

public static class AccountOperations
{
    [SoapOperation("Authenticate")]
    public static object? Authenticate(SoapCall c) => c.User!.Id;

    [SoapOperation("ListAllLocations")]
    public static object? ListAllLocations(SoapCall c) =>
        c.Store.Locations.Select(l => E("Location", new[] { E("Id", l.Id), E("LocationName", l.Name), E("WarehouseID", l.WarehouseId) }));

    [SoapOperation("ListAllStations")]
    public static object? ListAllStations(SoapCall c) => Stations(c.Store.Stations);

    [SoapOperation("ListAllStationsFor")]
    public static object? ListAllStationsFor(SoapCall c) => Stations(c.Store.Stations.Where(s => s.LocationId == c.Int("locationId")));

    static IEnumerable<System.Xml.Linq.XElement?> Stations(IEnumerable<Station> stations) =>
        stations.Select(s => E("ShippingStation", new[] { E("Id", s.Id), E("StationName", s.Name), E("LocationID", s.LocationId) }));

    [SoapOperation("ListAllPOVendors")]
    public static object? ListAllPOVendors(SoapCall c) =>
        c.Store.Vendors.Select(v => E("POVendor", new[] { E("ID", v.Id), E("DisplayName", v.Name) }));

    [SoapOperation("ListWarehouses")]
    public static object? ListWarehouses(SoapCall c) =>
        c.Store.Warehouses.Select(w => E("Warehouse", new[] { E("ID", w.Id), E("Name", w.Name) }));

    [SoapOperation("GetCompanyBuyerVendorBasicLists")]
    public static object? GetCompanyBuyerVendorBasicLists(SoapCall c) => new[]
    {
        E("CompanyList", c.Store.Companies.Select(x => E("CompanyBasicInfoListType", new[] { E("CompanyID", x.Id), E("CompanyName", x.Name) }))),
        E("Buyers", c.Store.Buyers.Select(x => E("BuyerBasicInfoListType", new[] { E("BuyerID", x.Id), E("BuyerName", x.Name) }))),
    };

    [SoapOperation("GetSupportsFeature")]
    public static object? GetSupportsFeature(SoapCall c) => c.Store.Features.Contains(c.Str("name") ?? "");

    [SoapOperation("UseOneOrderChunks")]
    public static object? UseOneOrderChunks(SoapCall c) => c.Store.UseOneOrderChunks;

    [SoapOperation("GetWebUrl")]
    public static object? GetWebUrl(SoapCall c) => $"{c.BaseUrl}/web/{c.Str("type")}/{Uri.EscapeDataString(c.Str("id") ?? "")}";
}

namespace EvnoLia.RealTimeSupport.Rest.Projections
{
    /// <summary>
    /// A receiver (a support user's session) subscribed to this installation.
    /// </summary>
    public class ReceiverMeta
    {
        public string? DisplayName { get; set; }
        public string? FingerprintId { get; set; }
    }

    /// <summary>
    /// The user on the server side who started a request.
    /// </summary>
    public class ExternalUser
    {
        public string? UserName { get; set; }
    }

    public class Error
    {
        public string? Message { get; set; }
    }

    /// <summary>
    /// Shipping details handed back by the host, passed through to the server unchanged.
    /// </summary>
    public class ShipDetail
    {
    }

    /// <summary>
    /// A settings file saved on the server for a team.
    /// </summary>
    public class FileData
    {
        public string? Id { get; set; }
        public string? Name { get; set; }
        public string? TeamName { get; set; }
    }

    public class LocationStation
    {
        public int? LocationId { get; set; }
        public string? LocationName { get; set; }
        public int? StationId { get; set; }
        public string? StationName { get; set; }
    }

    public class UnshipSuccess
    {
        public string? Carrier { get; set; }
        public string? Provider { get; set; }
        public bool IsRefunded { get; set; }
    }
}

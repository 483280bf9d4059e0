/*
 * Messages the installation sends to the hub. Nearly all of them carry a CorrelationId, the same
 * field the server's requests in ResponseModels carry. InstallationMeta has none, because
 * RegisterInstallationAsync sends it on the installation's own initiative.
 */
using System;
using System.Collections.Generic;
using EvnoLia.RealTimeSupport.Enums;
using EvnoLia.RealTimeSupport.Rest.Projections;

namespace EvnoLia.RealTimeSupport.Rest.RequestModels
{
    // Client to server.

    public class UnshipResult
    {
        public Guid CorrelationId { get; set; }
        /// <summary>
        /// Nullable because ShipOrderById and UnshipOrderById carry no batch id, while
        /// ShipOrdersInBatch and UnshipOrdersInBatch do.
        /// </summary>
        public Guid? BatchId { get; set; }
        public int OrderId { get; set; }
        /// <summary>
        /// Holds the outcome for the one order; Error and Success are both nullable.
        /// </summary>
        public Error? Error { get; set; }
        public UnshipSuccess? Success { get; set; }
    }

    public class ShipSuccess
    {
        public Guid CorrelationId { get; set; }
        public Guid? BatchId { get; set; }
        public int OrderId { get; set; }
        /// <summary>
        /// ShipDetail has no members here, so it serializes as an empty object.
        /// </summary>
        public ShipDetail? Detail { get; set; }
    }

    public class ShipFailure
    {
        public Guid CorrelationId { get; set; }
        public Guid? BatchId { get; set; }
        public int OrderId { get; set; }
        public Error? Error { get; set; }
        public ShipDetail? Detail { get; set; }
    }

    public class RequestedFiles
    {
        public Guid CorrelationId { get; set; }
        public string? Name { get; set; }
        public byte[]? Content { get; set; }
    }

    public class InstallationMeta
    {
        /// <summary>
        /// Receivebridge is the only product value defined.
        /// </summary>
        public InstallationProduct Product { get; set; }
        public string? ProductVersion { get; set; }
        public string? MachineName { get; set; }
        public string? MarkerId { get; set; }
        public int? WarehouseId { get; set; }
        public LocationStation? LocationStation { get; set; }
    }

    public class AppliedSettings
    {
        public Guid CorrelationId { get; set; }
        public IDictionary<string, object>? Settings { get; set; }
    }

    public class ActionStatus
    {
        public Guid CorrelationId { get; set; }
        public int EntityId { get; set; }
        public ActionType Action { get; set; }
        public ActionStatuses Status { get; set; }
        public string? CustomMessage { get; set; }
        public Severity Severity { get; set; }
    }
}

/*
 * Messages the hub sends to the installation. Apart from Announcement, each one carries a
 * CorrelationId, the same field the installation's replies in RequestModels carry.
 */
using System;
using System.Collections.Generic;
using EvnoLia.RealTimeSupport.Enums;
using EvnoLia.RealTimeSupport.Rest.Projections;

namespace EvnoLia.RealTimeSupport.Rest.ResponseModels
{
    // Server to client.

    public class Announcement
    {
        /// <summary>
        /// The key that AnnouncementCard passes in its read and dismissed events.
        /// </summary>
        public string Id { get; set; }
        public string? Title { get; set; }
        /// <summary>
        /// Markdown.
        /// </summary>
        public string? Body { get; set; }
        public AnnouncementType Type { get; set; }
        public AnnouncementPriority Priority { get; set; }
        /// <summary>
        /// Both ends are nullable; AnnouncementCard adds the " - end" part only when ActiveUntil
        /// has a value.
        /// </summary>
        public DateTimeOffset? ActiveFrom { get; set; }
        public DateTimeOffset? ActiveUntil { get; set; }
        public string? ProductVersionFrom { get; set; }
        public string? ProductVersionTo { get; set; }
    }

    /// <summary>
    /// The host's answer to an unship request.
    /// </summary>
    public class UnshipResult
    {
        /// <summary>
        /// Unlike the request-side UnshipResult it has no BatchId; it is the value returned from an
        /// UnshipOrderByIdRequested handler.
        /// </summary>
        public Guid CorrelationId { get; set; }
        public int OrderId { get; set; }
        public Error? Error { get; set; }
        public UnshipSuccess? Success { get; set; }
    }

    public class PushedSettings
    {
        public Guid CorrelationId { get; set; }
        public ExternalUser? RequestedBy { get; set; }
        /// <summary>
        /// Not nullable, unlike Settings in AppliedSettings.
        /// </summary>
        public IDictionary<string, object> Settings { get; set; }
        public bool ForceApply { get; set; }
    }

    public class CollectableFilesFilters
    {
        public Guid CorrelationId { get; set; }
    }

    public class PrintJob
    {
        public Guid CorrelationId { get; set; }
        public string? PrinterName { get; set; }
        public byte[]? Content { get; set; }
    }

    public class ShipOrderById
    {
        public Guid CorrelationId { get; set; }
        public int OrderId { get; set; }
    }

    public class UnshipOrderById
    {
        public Guid CorrelationId { get; set; }
        public int OrderId { get; set; }
    }

    public class ShipOrdersInBatch
    {
        public Guid CorrelationId { get; set; }
        public Guid BatchId { get; set; }
        /// <summary>
        /// May be null even though BatchId is always present.
        /// </summary>
        public IEnumerable<int>? OrderIds { get; set; }
    }

    public class UnshipOrdersInBatch
    {
        public Guid CorrelationId { get; set; }
        public Guid BatchId { get; set; }
        public IEnumerable<int>? OrderIds { get; set; }
    }
}

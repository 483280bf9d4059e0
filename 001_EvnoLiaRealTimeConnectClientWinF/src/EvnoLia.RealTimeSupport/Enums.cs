namespace EvnoLia.RealTimeSupport.Enums
{
    /// <summary>
    /// The desktop product an installation runs. The name is also the per-user folder name.
    /// </summary>
    public enum InstallationProduct
    {
        Receivebridge = 1
    }

    /// <summary>
    /// Ordered from lowest to highest; the highest unread priority drives the bell.
    /// Critical is the name the bell's blink uses for the highest level.
    /// </summary>
    public enum AnnouncementPriority
    {
        None = 0,
        Urgent = 1,
        VeryUrgent = 2,
        Extreme = 3,
        Critical = Extreme
    }

    public enum AnnouncementType
    {
        Information = 0,
        Warning = 1,
        Error = 2
    }

    public enum Severity
    {
        Notice = 0,
        Warning = 1,
        Error = 2
    }

    /// <summary>
    /// The server-started action a status update belongs to.
    /// </summary>
    public enum ActionType
    {
        Ship = 0,
        Unship = 1,
        Print = 2
    }

    public enum ActionStatuses
    {
        Started = 0,
        InProgress = 1,
        Completed = 2,
        Failed = 3
    }
}

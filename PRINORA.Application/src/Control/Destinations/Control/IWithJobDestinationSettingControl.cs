using System.Windows;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Destinations.Control
{
    /// <summary>
    /// A destination settings view with a section for the settings that belong to the job (such as
    /// the folder on the destination), apart from those of the storage access.
    /// </summary>
    public interface IWithJobDestinationSettingControl
    {
        FrameworkElement JobDestinationSettings { get; }
    }
}

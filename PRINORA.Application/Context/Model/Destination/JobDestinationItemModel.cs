/*
 * Holds a job's destination type and id together with a caption that EvaluateCation computes once
 * in the constructor. The id and type stay fixed, while Caption can be overwritten later through
 * its setter.
 */
using Net.Tortevik.PRINORA.Context.Model.Common;

namespace Net.Tortevik.PRINORA.Context.Model.Destination
{
    /// <summary>
    /// The destination a job is linked to, with the caption the views show for it.
    /// </summary>
    public class JobDestinationItemModel : BaseModel
    {
        private string _caption;

        public JobDestinationItemModel(DestinationType destinationType, int? destionationId, string configurationName, string path)
        {
            Destination = new DestinationModel(destinationType);
            DestionationId = destionationId;
            _caption = EvaluateCation(destinationType, configurationName, path);
        }

        public DestinationModel Destination { get; }

        public int? DestionationId { get; }

        public string Caption
        {
            get => _caption;
            set => SetProperty(ref _caption, value);
        }

        /// <summary>
        /// "Type: configuration/path", the parts that are empty left out.
        /// </summary>
        public static string EvaluateCation(DestinationType destinationType, string configurationName, string path)
        {
            // Unknown always yields an empty caption, whatever the configuration name and path
            // are.
            if (destinationType == DestinationType.Unknown)
                return string.Empty;
            var place = configurationName ?? string.Empty;
            if (!string.IsNullOrEmpty(path))
                place = string.IsNullOrEmpty(place) ? path : place.TrimEnd('/', '\\') + "/" + path.TrimStart('/', '\\');
            // With both parts empty, only the type name remains, e.g. "Ftp"; otherwise the result
            // reads "Ftp: cfg/backups".
            return string.IsNullOrEmpty(place) ? destinationType.ToString() : $"{destinationType}: {place}";
        }
    }
}

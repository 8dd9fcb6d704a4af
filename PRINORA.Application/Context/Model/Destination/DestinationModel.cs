using Net.Tortevik.PRINORA.Context.Model.Common;

namespace Net.Tortevik.PRINORA.Context.Model.Destination
{
    /// <summary>
    /// A kind of destination as the menus show it.
    /// </summary>
    public class DestinationModel : BaseModel
    {
        public DestinationModel(DestinationType destinationType)
        {
            DestinationType = destinationType;
        }

        public EnumValueModel<DestinationType> DestinationType { get; }

        public string Name => DestinationType.Name;
    }
}

using System;
using System.Collections.ObjectModel;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Events;
using Net.Tortevik.PRINORA.Context.Model.Common;

namespace Net.Tortevik.PRINORA.Context.Model.Destination
{
    /// <summary>
    /// One entry of the destination type menu.
    /// </summary>
    public class DestinationTypeItemModel : BaseModel
    {
        public DestinationTypeItemModel(DestinationTypesModel owner, DestinationType destinationType)
        {
            Owner = owner;
            Destination = new DestinationModel(destinationType);
        }

        public DestinationTypesModel Owner { get; }

        public DestinationModel Destination { get; }

        public virtual string Caption => Destination.Name;
    }

    /// <summary>
    /// The menu of destination types to pick from. Its entries are made on first read;
    /// AfterCreateDestinationTypeItemModel lets a view put its own entry for a type in place of the
    /// made one. SelectDestinationTypeCommand takes the picked entry as parameter; its
    /// AfterExecute tells the views.
    /// </summary>
    public class DestinationTypesModel : BaseModel
    {
        private ObservableCollection<DestinationTypeItemModel> _destinationTypes;
        private DestinationTypeItemModel _selectedDestinationType;

        public DestinationTypesModel()
        {
            SelectDestinationTypeCommand = new CommandModel(
                p => SelectedDestinationType = p as DestinationTypeItemModel);
        }

        public event EventHandler<Func1EventArgs<DestinationTypeItemModel, DestinationType>> AfterCreateDestinationTypeItemModel;

        /// <summary>
        /// Whether the menu offers Unknown (no storage: a single file). Set before the entries are
        /// first read.
        /// </summary>
        public bool IsUnknownDestinationSupported { get; set; }

        public ObservableCollection<DestinationTypeItemModel> DestinationTypes =>
            _destinationTypes ?? (_destinationTypes = CreateDestinationTypes());

        public DestinationTypeItemModel SelectedDestinationType
        {
            get => _selectedDestinationType;
            private set => SetProperty(ref _selectedDestinationType, value);
        }

        public CommandModel SelectDestinationTypeCommand { get; }

        private ObservableCollection<DestinationTypeItemModel> CreateDestinationTypes()
        {
            var items = new ObservableCollection<DestinationTypeItemModel>();
            foreach (var type in System.Enum.GetValues(typeof(DestinationType)).Cast<DestinationType>())
            {
                if (type == DestinationType.Unknown && !IsUnknownDestinationSupported)
                    continue;
                var args = new Func1EventArgs<DestinationTypeItemModel, DestinationType>(type);
                AfterCreateDestinationTypeItemModel?.Invoke(this, args);
                items.Add(args.Result ?? new DestinationTypeItemModel(this, type));
            }
            return items;
        }
    }
}

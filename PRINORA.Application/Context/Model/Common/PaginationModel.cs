using System;

namespace Net.Tortevik.PRINORA.Context.Model.Common
{
    /// <summary>
    /// Pages over a list the service holds: the owner gives the way to count the records and to
    /// load one page (offset, limit).
    /// </summary>
    public class PaginationModel : BaseModel
    {
        private readonly Func<long> _count;
        private readonly Action<long, int> _loadPage;
        private long _totalCount;
        private int _pageCount = 1;
        private int _currentPage = 1;

        public PaginationModel(Func<long> count, Action<long, int> loadPage, int pageSize = 100)
        {
            _count = count;
            _loadPage = loadPage;
            PageSize = pageSize;
            LoadPagesCommand = new CommandModel(_ => SetTotalCount(_count()));
            FirstPageCommand = new CommandModel(_ => GoToPage(1));
            PreviousPageCommand = new CommandModel(_ => GoToPage(CurrentPage - 1));
            NextPageCommand = new CommandModel(_ => GoToPage(CurrentPage + 1));
            LastPageCommand = new CommandModel(_ => GoToPage(PageCount));
        }

        public int PageSize { get; }

        public long TotalCount
        {
            get => _totalCount;
            private set => SetProperty(ref _totalCount, value);
        }

        public int PageCount
        {
            get => _pageCount;
            private set => SetProperty(ref _pageCount, value);
        }

        public int CurrentPage
        {
            get => _currentPage;
            private set => SetProperty(ref _currentPage, value);
        }

        public CommandModel LoadPagesCommand { get; }

        public CommandModel FirstPageCommand { get; }

        public CommandModel PreviousPageCommand { get; }

        public CommandModel NextPageCommand { get; }

        public CommandModel LastPageCommand { get; }

        public bool IsLastPage() => CurrentPage >= PageCount;

        /// <summary>
        /// Sets the record count (after a load or when new records arrived) and the page count
        /// that follows from it.
        /// </summary>
        public void SetTotalCount(long totalCount)
        {
            TotalCount = totalCount;
            PageCount = Math.Max(1, (int)((totalCount + PageSize - 1) / PageSize));
            if (CurrentPage > PageCount)
                CurrentPage = PageCount;
        }

        private void GoToPage(int page)
        {
            page = Math.Max(1, Math.Min(page, PageCount));
            _loadPage((long)(page - 1) * PageSize, PageSize);
            CurrentPage = page;
        }
    }
}

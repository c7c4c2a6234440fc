// Stand-in for the auto-suggest mode of DevExpress.XtraEditors.LookUpEdit: when the typed text changes and AutoSuggest has
// handlers, the handler's QuerySuggestions task is awaited, its items become the editor's list and AutoSuggestComplete is raised.
using System;
using System.Collections;
using System.Threading;
using System.Threading.Tasks;

namespace DevExpress.XtraEditors.Controls
{
    public partial class LookUpEditAutoSuggestEventArgs : EventArgs
    {
        public LookUpEditAutoSuggestEventArgs(string text, CancellationToken token) { Text = text; CancellationToken = token; }
        public string Text { get; }
        public CancellationToken CancellationToken { get; }
        public Task<ICollection> QuerySuggestions { get; set; }
    }
    public partial class LookUpEditAutoSuggestCompleteEventArgs : EventArgs
    {
        public LookUpEditAutoSuggestCompleteEventArgs(string text, Task<ICollection> query) { Text = text; QuerySuggestions = query; }
        public string Text { get; }
        public Task<ICollection> QuerySuggestions { get; }
    }
    public delegate void LookUpEditAutoSuggestEventHandler(object sender, LookUpEditAutoSuggestEventArgs e);
    public delegate void LookUpEditAutoSuggestCompleteEventHandler(object sender, LookUpEditAutoSuggestCompleteEventArgs e);
}

namespace DevExpress.XtraEditors
{
    using DevExpress.XtraEditors.Controls;
    public partial class LookUpEdit
    {
        public event LookUpEditAutoSuggestEventHandler AutoSuggest;
        public event LookUpEditAutoSuggestCompleteEventHandler AutoSuggestComplete;
        CancellationTokenSource suggestCancel;
        bool suggestHooked;

        /// <summary>In auto-suggest mode, each text the user types is handed to RunAutoSuggest.</summary>
        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (suggestHooked || Combo == null) return;
            suggestHooked = true;
            Combo.TextUpdate += (s, a) => { if (Properties.SearchMode == SearchMode.AutoSuggest) RunAutoSuggest(Combo.Text); };
        }

        /// <summary>Asks the AutoSuggest handlers for the items matching the text and shows them as the list.</summary>
        public void RunAutoSuggest(string text)
        {
            if (AutoSuggest == null) return;
            suggestCancel?.Cancel();
            suggestCancel = new CancellationTokenSource();
            var e = new LookUpEditAutoSuggestEventArgs(text, suggestCancel.Token);
            AutoSuggest(this, e);
            if (e.QuerySuggestions == null) return;
            try { e.QuerySuggestions.Wait(); } catch (AggregateException) { return; }
            Properties.DataSource = e.QuerySuggestions.Result;
            AutoSuggestComplete?.Invoke(this, new LookUpEditAutoSuggestCompleteEventArgs(text, e.QuerySuggestions));
        }
    }
}

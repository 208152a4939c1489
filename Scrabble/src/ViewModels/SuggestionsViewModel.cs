/*
 * Dialog view model listing words that can be spelled from the typed letters, using the imported
 * word finder. UpdateSearch cancels any earlier search, clears the list, then enumerates the
 * finder's results on a task-pool thread and adds each word to the collection on the dispatcher,
 * so suggestions appear as they are found.
 */
using System.ComponentModel.Composition;
using System.Collections.ObjectModel;
using System;
using System.Reactive.Linq;
using System.Reactive.Concurrency;

using Caliburn.Micro;

using Scrabble.Model;
using Scrabble.Tasks;

namespace Scrabble.ViewModels
{
    // To export using MEF, we must set the creation policy to NonShared
    // ... otherwise CM will return/activate the same instance on sequential calls to GetInstance of a ViewModel Type
    // ... because it is a singleton by default.
    [PartCreationPolicy(CreationPolicy.NonShared)]
    [Export(typeof(SuggestionsViewModel))]
    public sealed class SuggestionsViewModel : Screen, IDialog
    {
        [Import] private IWordFinder WordFinder { get; set; }

        public event EventHandler<DialogResultCompletionEventArgs> Completed;

        public SuggestionsViewModel()
        {
            DisplayName = Properties.Resources.Caption_Suggestions;
        }

        private string _letters;
        public string Letters
        {
            get { return _letters; }
            set 
            { 
                if (value == Letters)
                    return;

                // Spaces are stripped, so 'A B C' is stored and searched as 'ABC'.
                _letters = value.Replace(" ", string.Empty);
                NotifyOfPropertyChange(() => Letters);
            }
        }

        private readonly ObservableCollection<string> _suggestions = new ObservableCollection<string>();
        public object Suggestions
        {
            get { return _suggestions; }
        }

        private IDisposable _search;
        public void UpdateSearch()
        {
            // Disposing the previous subscription keeps its remaining words from being added to
            // the list cleared for the new search.
            if (_search != null)
            {
                _search.Dispose();
                _search = null;
            }

            _suggestions.Clear();

            // Empty or whitespace-only input leaves the list empty with no search running.
            if (string.IsNullOrWhiteSpace(Letters))
                return;

            // The lexicon scan runs off the UI thread, while the collection is changed only on the
            // dispatcher, where bound views expect it.
            _search = WordFinder
                .FindWordsComposedOf(Letters)
                .ToObservable(Scheduler.TaskPool)
                .ObserveOnDispatcher()
                .Subscribe
                (
                    word =>
                    {
                        _suggestions.Add(word);
                    }
                );
        }
    }
}

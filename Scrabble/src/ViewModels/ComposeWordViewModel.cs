using Caliburn.Micro;
using Microsoft;
using Scrabble.Model;

namespace Scrabble.ViewModels {
}

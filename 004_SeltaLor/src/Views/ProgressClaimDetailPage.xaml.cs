/*
 * Shows one sent claim's details by fetching its office's progress list again and picking the row
 * with the given ID.
 */
using System.Linq;
using SeltaLor.ViewModels;
using SeltaLor.Views.Shared;
using SeltaLorProvider.Json;
using SeltaLorProvider.Transmission;

namespace SeltaLor.Views
{
    /// <summary>
    /// 請求の詳細（国保連請求データIDで開く）
    /// </summary>
    public partial class ProgressClaimDetailPage : MainPageBase
    {
        public ProgressClaimDetailPage(int kokuhoseikyuDataId)
        {
            InitializeComponent();
            // The claim's row in the selected office's progress list (ProgressMonthControlViewModel's list).
            var session = Session.Instance;
            // Needs a selected office. A missing list or an unmatched ID leaves DataContext null,
            // and if IDs repeat the first row wins.
            DataContext = new ProgressPost().GetOfficeLists(new ProgressOfficeListsParameter(session.User.AccessToken, session.SelectedOffice.Id))
                .valderia_map_list?.FirstOrDefault(m => m.kokuhoseikyu_data_id == kokuhoseikyuDataId);
        }
    }
}

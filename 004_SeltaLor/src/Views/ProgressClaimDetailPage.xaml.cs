using SeltaLor.Views.Shared;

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
            DataContext = kokuhoseikyuDataId;
        }
    }
}

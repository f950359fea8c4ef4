using SeltaLor.Views.Shared;

namespace SeltaLor.Views
{
    /// <summary>
    /// 事前チェックの結果（国保連請求データIDで開く）
    /// </summary>
    public partial class ProgressPreCheckInfoPage : MainPageBase
    {
        public ProgressPreCheckInfoPage(int kokuhoseikyuDataId)
        {
            InitializeComponent();
            DataContext = kokuhoseikyuDataId;
        }
    }
}

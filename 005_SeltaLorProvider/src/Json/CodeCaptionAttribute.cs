/*
 * Attribute that adds a Code string to the caption kept by CaptionAttribute, whose constructor
 * receives the caption. Because it derives from CaptionAttribute, a lookup through
 * GetCustomAttributes<CaptionAttribute>, as in GetCaption, also returns its caption. AllowMultiple
 * is false, so each target carries at most one. The class has no access modifier, so it is
 * internal to its assembly.
 */
using System;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// 定義の対象とできる要素がクラス、構造体、列挙型、コンストラクタ、メソッド、プロパティ、フィールド、イベント、インターフェイス、パラメータ、デリゲート、返却値、そしてアサンブリング全部である、キャプションと、キャプションに対する何らかのコードの値を格納した属性クラスの基底クラスです。
    /// </summary>
    [AttributeUsage(
        AttributeTargets.Class | AttributeTargets.Struct | AttributeTargets.Enum | AttributeTargets.Constructor |
        AttributeTargets.Method | AttributeTargets.Property | AttributeTargets.Field | AttributeTargets.Event |
        AttributeTargets.Interface | AttributeTargets.Parameter | AttributeTargets.Delegate | AttributeTargets.ReturnValue | AttributeTargets.GenericParameter |
        AttributeTargets.Assembly | AttributeTargets.Module, AllowMultiple = false, Inherited = true)]
    class CodeCaptionAttribute : CaptionAttribute
    {
        /// <summary>
        /// 属性に対するコードの値取得、もしくは値設定します。
        /// </summary>
        public string Code { get; set; }

        /// <summary>
        /// 指定されたコードとキャプションを入力として、属性クラスの新しいインスタンスを初期化します。
        /// </summary>
        /// <param name="code">属性に対するコード</param>
        /// <param name="caption">属性に対するキャプション</param>
        public CodeCaptionAttribute(string code, string caption) : base(caption)
        {
            // The code is stored as given, with no check, so null or empty codes are accepted.
            Code = code;
        }
    }
}

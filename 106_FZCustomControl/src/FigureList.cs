/*
 * Keeps Figure objects in insertion order in an untyped ArrayList, with add, index-based removal,
 * clear, count and an indexer that casts entries back to Figure.
 */
namespace FZ_CustomControl
{
    /// <summary>
    /// 複数の図形を管理するコントロール
    /// </summary>
    public class FigureList
    {
        //図形のリスト
        private System.Collections.ArrayList figures;

        /// <summary>
        /// FigureListクラスのコンストラクタ
        /// </summary>
        public FigureList()
        {
            //図形のリストを作成
            figures = new System.Collections.ArrayList();
        }

        //すべての図形を削除する
        public void Clear()
        {
            figures.Clear();
        }

        /// <summary>
        /// FigureListのリストから要素を削除する
        /// </summary>
        public void Remove(int index)
        {
            // Later figures shift down one place, so their indices drop by one.
            figures.RemoveAt(index);
        }

        /// <summary>
        /// FigureListのリストに要素を追加する
        /// </summary>
        /// <param name="fig">追加する値．</param>
        public void Add(Figure fig)
        {

            figures.Add(fig);
        }

        //要素数を求める
        public int Count()
        {
            return figures.Count;
        }

        //index番目の位置にある図形を返す
        public Figure this[int index]
        {
            // An index outside 0 to Count()-1 throws ArgumentOutOfRangeException.
            get { return (Figure)figures[index]; }
            // The setter only replaces an existing slot and cannot append.
            set { figures[index] = value; }
        }
    }
}

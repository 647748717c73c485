/*
 * Holds one recognized sentence and its confidence; the recognition loop builds it from the first
 * recognition process's result and hands it to the OnRecognition callback.
 */
namespace GarleDex 
{
    /// <summary>
    /// 识别结果类,由SREngine的OnRecognition回调使用
    /// </summary>
    public class RecoResult
    {
        private string utterance;
        private float confidence;

        /// <summary>
        /// 识别结果类的构造函数
        /// </summary>
        /// <param name="utterance">语句数组,可以有多个word(目前不同streaming之间的word不分开)</param>
        /// <param name="confidence">与识别结果的相似度数组</param>
        public RecoResult(string utterance, float confidence)
        {
            this.utterance = utterance;
            this.confidence = confidence;
        }

        /// <summary>
        /// Leaves the utterance null and the confidence at 0.
        /// </summary>
        public RecoResult() { }

        /// <summary>
        /// 获取识别word的词汇数组
        /// </summary>
        /// <returns>返回string类型</returns>
        public string getUtterance()
        {
            return utterance;
        }


        /// <summary>
        /// 获取一句话的置信矩阵,数值在0.0到1.0之间浮动
        /// </summary>
        /// <returns>识别句子的置信度</returns>
        public float getConfidence()
        {
            // Returned exactly as passed to the constructor, with no range check here.
            return confidence;
        }

    }
}

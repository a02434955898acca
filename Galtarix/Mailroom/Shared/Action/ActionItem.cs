namespace Galtarix.Mailroom.Shared.Action
{
    /// <summary>
    /// One thing a batch script did to an item of the batch (e.g. a document it touched).
    /// </summary>
    public class ActionItem
    {
        public ActionItem(string action, string target)
        {
            Action = action;
            Target = target;
        }

        public string Action { get; private set; }

        public string Target { get; private set; }
    }
}

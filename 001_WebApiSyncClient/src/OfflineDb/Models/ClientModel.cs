namespace OfflineDb.Models
{
    /// <summary>
    /// One instance a user may reach, as the web API's Instances call lists it.
    /// </summary>
    public class ClientModel
    {
        public int Id { get; set; }
    }
}

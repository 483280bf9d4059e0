// Imported by AnnouncementListControl; none of its types is used there yet.
namespace EvnoLia.RealTimeSupport.Rest.SimpleModels
{
}

-- The local DVR database DS001.sdf (My.Settings.DVRConnect): the tables DVRService and the
-- DS001DataSet table adapter use, with the columns and types their commands name.
CREATE TABLE IF NOT EXISTS dvr (
  entry_id int, programmeid int, src2 nvarchar(4000), role nvarchar(100), name nvarchar(2048),
  duration int, rating nvarchar(100), year nvarchar(100), writer nvarchar(100), director nvarchar(100),
  producer nvarchar(100), star nvarchar(2048), costar nvarchar(2048), hd bit, violence bit,
  language bit, sexualcontent bit, dialogue nvarchar(100), active bit, category nvarchar(100),
  available nvarchar(50), description ntext, subtitle nvarchar(2048), channel nvarchar(100),
  start nvarchar(50), filesize int);

CREATE TABLE IF NOT EXISTS bratatia_lansanix_dvr (
  Key_cam integer PRIMARY KEY AUTOINCREMENT, Cam_cpu_id int, Cam_Codec nvarchar(100),
  Cam_status nvarchar(100), Cam_Name nvarchar(100), Cam_dvr_name int, Cam_dvr_id nvarchar(100),
  Cam_cpu_name nvarchar(100), Cam_ip nvarchar(100), Cam_port nvarchar(100), Cam_user nvarchar(100),
  Cam_pass nvarchar(100), Cam_stream nvarchar(4000), cam_ratio bit, cam_show_name bit, cam_fps bit,
  cam_sensitivity bit, slow_cpu bit, Cam_view bit, adjust_ar nvarchar(100), Cam_Motion datetime);

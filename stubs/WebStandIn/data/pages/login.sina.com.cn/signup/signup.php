<html><head><title>新浪通行证注册</title></head><body><form>用户名 密码</form></body></html>

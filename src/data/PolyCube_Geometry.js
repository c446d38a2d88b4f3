// 上部工（受梁・床版）の直方体（pir_si.js の init から呼ばれる）
// (x, y, z) を最小の角として延長 sx・高さ sy・幅 sz。延長方向 x は画面の -X に置く。
// sw：0 = 受梁、1 = 床版
function Set_Cube(sx, sy, sz, x, y, z, sw) {
  var mesh = new THREE.Mesh(new THREE.BoxGeometry(sx, sy, sz),
    new THREE.MeshLambertMaterial({ color: sw == 1 ? 0xc8c8c0 : 0xa0a098 }));
  mesh.position.set(-(x + sx / 2), y + sy / 2, z + sz / 2);
  return mesh;
}
